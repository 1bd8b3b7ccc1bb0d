' Reads and writes rows of the DataSyncLogs table through parameterized ADO.NET commands, and
' returns results as the nested strongly typed table and row classes or as a clsDsDataSyncLogs
' dataset. Each database operation comes in three forms: one that opens and closes its own
' connection from g_strConnectionString, one that runs on a connection the caller opened and keeps
' owning, and one that also enlists the command in the caller's SqlTransaction on that connection.
' Filtered reads build their WHERE clause from the names of caller-supplied SqlParameter objects.
' Sorted reads pass the caller's ORDER BY text through CheckOrderBy before appending it. Each
' database method turns every failure except a thread abort into an ApplicationException that
' names the method and table and keeps the original as InnerException, while the typed table fixes
' the five columns and their null rules for the typed row to read through.
Option Strict On

Imports System
Imports System.Linq
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient

''' <summary>
''' Database access class for table "DataSyncLogs"
''' </summary>
Friend NotInheritable Class clsDbDataSyncLogs

#Region "Shared Methods - Sort Check"
	''' <summary>
	''' Rejects sort expressions that contain anything but column names, brackets, commas and sort directions
	''' </summary>
	Private Shared Function CheckOrderBy(ByVal strOrderBy As String) As String
		' Only a comma-separated list of column names (plain or in square brackets, optionally
		' dotted), each optionally followed by ASC or DESC, is allowed. For
		' example, "[DateCreated] DESC, [MessageType]" passes, while any quote, semicolon,
		' parenthesis, dash or other keyword makes it fail. An empty string passes. Nothing skips the check
		' and comes back unchanged, so nothing follows ORDER BY and the server rejects the
		' statement. Column names are not compared with the table; an unknown name fails on
		' the server.
		If strOrderBy IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, _
				"^\s*(?:(?:\[[\w\s]+\]|\w+)(?:\.(?:\[[\w\s]+\]|\w+))*(?:\s+(?:ASC|DESC))?(?:\s*,\s*(?:\[[\w\s]+\]|\w+)(?:\.(?:\[[\w\s]+\]|\w+))*(?:\s+(?:ASC|DESC))?)*)?\s*$", _
				System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
			' Every caller runs this check inside its own Try, so the exception comes back wrapped
			' once more, for example "clsDbDataSyncLogs.GetDataTable: Error retrieving data from
			' table "DataSyncLogs": Invalid sort expression: x;y", with this exception as
			' InnerException.
			Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
		End If
		' Accepted text is returned as given, not rebuilt, so its spacing and letter case reach
		' the SQL unchanged: "id desc" is appended exactly as "id desc".
		Return strOrderBy
	End Function
#End Region

#Region "Shared Methods - Insert Data"
	''' <summary>
	''' Inserts a record into the database and generates the primary key
	''' </summary>
	''' <returns>Primary key</returns>
	Friend Shared Function Insert( _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		) As Guid

		' Opens a private connection, inserts one row whose key is made on the client, and returns
		' that key, so the caller has the new row's ID without reading it back. The connection is
		' closed on every path by the Using block, including when the insert fails.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' The key is made before the statement runs so it can be bound as @ID and also
			' returned. Making it here rather than in the database is what lets the method return
			' it without a second query.
			Dim guidID As Guid = Guid.NewGuid()

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)

					' Add parameters
					sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					' SqlClient treats a parameter whose Value is Nothing as not supplied and
					' fails the statement, so a missing value must be sent as DBNull.Value to
					' store NULL in the column.
					If (Not guidDataSyncID.HasValue) Then
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
					Else
						' Assigning a Nullable that has a value boxes its underlying Guid, so the
						' parameter receives a plain Guid.
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
					End If

					' No value here means NULL in MessageType. A value of 0 is a real value and is
					' stored as 0.
					If (Not intMessageType.HasValue) Then
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
					End If

					' Only Nothing becomes NULL. An empty string is stored as an empty string, so
					' callers who want NULL must pass Nothing.
					If (strMessage Is Nothing) Then
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						' No size is given for NVarChar, so SqlClient takes the parameter size
						' from the length of the string.
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
					End If

					' SqlDbType.DateTime only holds years 1753 through 9999, so a value such as
					' DateTime.MinValue (year 1) fails when the command executes and reaches the
					' caller as the wrapped ApplicationException below.
					If (Not dtDateCreated.HasValue) Then
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
					End If


					' Execute query
					sqlCommand.ExecuteNonQuery()
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

			' Reached only after ExecuteNonQuery returned without error, so a returned key names a
			' row this call inserted.
			Return guidID

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown as it is, so the general handler below does not wrap it
			' in an ApplicationException and callers still see the abort type.
			Throw
		Catch ex As Exception
			' Any other failure, such as opening the connection, converting a parameter or a
			' constraint violation, is wrapped with the method and table name. The original
			' exception stays reachable as InnerException.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Inserts a record into the database using the specified primary key
	''' </summary>
	Friend Shared Sub Insert( _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Same insert as the overload above, but the key comes from the caller, so the caller
		' controls the ID. If the table enforces a unique ID, reusing a key fails at execution and
		' comes back wrapped.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)

					' Add parameters
					sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					' Without a value, DataSyncID is stored as NULL. A Guid.Empty value is a real
					' value and is stored as it is.
					If (Not guidDataSyncID.HasValue) Then
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
					End If

					' An empty Nullable stores NULL in MessageType. Any Integer, including 0 or a
					' negative number, is stored as given.
					If (Not intMessageType.HasValue) Then
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
					End If

					' Nothing gives NULL and "" gives an empty string. The two are different rows
					' to later filters such as the Like methods.
					If (strMessage Is Nothing) Then
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
					End If

					' The same 1753 to 9999 limit of SqlDbType.DateTime applies. Values outside it
					' fail at ExecuteNonQuery, not here.
					If (Not dtDateCreated.HasValue) Then
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
					End If


					' Execute query
					sqlCommand.ExecuteNonQuery()
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through unwrapped.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the same "Insert" name as the other overloads, so the
			' message alone does not tell which overload failed. The stack trace does.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
	''' <summary>
	''' Inserts a record into the database and generates the primary key
	''' </summary>
	''' <returns>Primary key</returns>
	Friend Shared Function Insert( _
			ByVal scConnection As SqlConnection, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		) As Guid

		' Runs on the caller's connection, which must already be open because ExecuteNonQuery does
		' not open it. Nothing here opens or closes the connection, so the caller keeps owning it.
		' If the connection has a pending local transaction, use the overload that takes the
		' transaction, because SqlClient rejects commands on such a connection that do not carry
		' it.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' The key is generated before the command is built and returned only after the insert
			' ran, as in the overload that opens its own connection.
			Dim guidID As Guid = Guid.NewGuid()

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' Nullable inputs map to DBNull.Value in the same way in every Insert overload, so
				' all of them store identical rows for identical arguments.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' An empty Nullable gives NULL in MessageType.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing is sent as DBNull.Value, because a Nothing Value would count as a
				' missing parameter.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' DateCreated is written exactly as passed. No default such as the current time is
				' filled in here.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

			' Only the command is disposed on the way out. The caller's connection stays open for
			' further use.
			Return guidID

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown unchanged.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the caller's connection is left in whatever state the
			' failure put it in. The caller decides whether to keep using it.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Inserts a record into the database using the specified primary key
	''' </summary>
	Friend Shared Sub Insert( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Inserts with a caller-chosen key on a connection the caller has already opened and still
		' owns. It runs in no transaction unless the connection's server session started one
		' outside ADO.NET.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' A missing DataSyncID is stored as NULL.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' A missing MessageType is stored as NULL.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing is stored as NULL, and any other string, including "", is stored as
				' given.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' The SqlDbType.DateTime range of 1753 to 9999 applies to this value.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Any other failure is wrapped with the original kept as InnerException.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
	''' <summary>
	''' Inserts a record into the database and generates the primary key
	''' </summary>
	''' <returns>Primary key</returns>
	Friend Shared Function Insert( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		) As Guid

		' Inserts inside the caller's transaction, so the row is visible to other sessions only
		' after the caller commits, and a rollback removes it even though this method already
		' returned its key. The transaction must belong to scConnection, or SqlClient rejects the
		' command.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' The returned key stays valid only if the caller later commits the transaction.
			Dim guidID As Guid = Guid.NewGuid()

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' A missing DataSyncID is stored as NULL, as in the other overloads.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' A missing MessageType is stored as NULL.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing is stored as NULL, while "" stays an empty string.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' A missing DateCreated is stored as NULL, and present values must lie within the
				' 1753 to 9999 DateTime range.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

			' The key is returned before any commit, so the caller must not treat the row as
			' durable yet.
			Return guidID

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown unchanged.
			Throw
		Catch ex As Exception
			' Failures are wrapped, but nothing rolls back here. Ending the transaction after an
			' error is left to the caller.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Inserts a record into the database using the specified primary key
	''' </summary>
	Friend Shared Sub Insert( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Inserts a caller-keyed row inside the caller's transaction on the caller's open
		' connection. Commit or rollback is left entirely to the caller.
		Try
			' Create SQL statement
			Dim strSQL As String = "INSERT INTO [DataSyncLogs] " & _
				"([ID], [DataSyncID], [MessageType], [Message], [DateCreated]) " & _
				"VALUES (@ID, @DataSyncID, @MessageType, @Message, @DateCreated)"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' A missing DataSyncID is stored as NULL.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' A missing MessageType is stored as NULL.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing is stored as NULL.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' A missing DateCreated is stored as NULL.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the transaction is left open for the caller to roll back.
			Throw New ApplicationException("clsDbDataSyncLogs.Insert: Error inserting record to table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
#End Region

#Region "Shared Methods - Update Data"
	''' <summary>
	''' Updates a record in the database
	''' </summary>
	Friend Shared Sub Update( _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Overwrites all four non-key columns of the row whose ID matches. Passing Nothing sets
		' that column to NULL rather than keeping its old value, so a caller changing one field
		' must pass the others' current values too. A key that matches no row updates nothing and
		' raises no error, because the count from ExecuteNonQuery is not checked.
		Try
			' Create SQL statement
			Dim strSQL As String = "UPDATE [DataSyncLogs] SET " & _
					"[DataSyncID] = @DataSyncID, " & _
					"[MessageType] = @MessageType, " & _
					"[Message] = @Message, " & _
					"[DateCreated] = @DateCreated " & _
				"WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					' An empty Nullable clears DataSyncID to NULL in the stored row.
					If (Not guidDataSyncID.HasValue) Then
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
					End If

					' An empty Nullable clears MessageType to NULL.
					If (Not intMessageType.HasValue) Then
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
					End If

					' Nothing clears Message to NULL, and "" stores an empty string.
					If (strMessage Is Nothing) Then
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
					End If

					' An empty Nullable clears DateCreated to NULL.
					If (Not dtDateCreated.HasValue) Then
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
					Else
						sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
					End If


					' Execute query
					sqlCommand.ExecuteNonQuery()
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through unwrapped.
			Throw
		Catch ex As Exception
			' Other failures are wrapped under the "Update" name.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub
	Friend Shared Sub Update( _
			ByVal guidID As Guid, _
			ByVal ParamArray aspParams() As SqlParameter _
		)

		' All checks on the parameter names run before any connection is opened, so a bad name
		' costs no round trip.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			Dim strSQL As String

			' Parameters are used in the order given, and that order fixes the order of the SET
			' assignments.
			For Each sqlParam As SqlParameter In aspParams
				' The name doubles as the SQL placeholder, so it must carry its leading @. A name
				' without it is rejected here.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The name minus its leading @ is placed between brackets as the column name,
					' so it must spell an existing column exactly. An unknown name fails on the
					' server. Each parameter's value and type come from the caller's SqlParameter,
					' including DBNull.Value to store NULL.
					strFields.Add("[" & sqlParam.ParameterName.TrimStart("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next

			' With no parameters the SET list is empty and the server rejects the statement. A
			' parameter named "@ID" would add a second @ID beside the one below and make the
			' command fail, so this overload cannot change the key.
			strSQL = "UPDATE [DataSyncLogs] SET " & String.Join(", ", strFields.ToArray()) & " WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					' A SqlParameter can sit in only one parameter collection, and disposing the
					' command does not remove it, so reusing the same parameter objects in a later
					' call makes AddRange throw. Pass fresh objects each time.
					sqlCommand.Parameters.AddRange(aspParams)

					' Execute query
					sqlCommand.ExecuteNonQuery()
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown unchanged.
			Throw
		Catch ex As Exception
			' The name check's own ApplicationException is also caught here and comes back wrapped
			' inside this one.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
	''' <summary>
	''' Updates a record in the database
	''' </summary>
	Friend Shared Sub Update( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Overwrites all four non-key columns on the caller's open connection, which this method
		' neither opens nor closes. Nothing passed for a value becomes NULL in the row.
		Try
			' Create SQL statement
			Dim strSQL As String = "UPDATE [DataSyncLogs] SET " & _
					"[DataSyncID] = @DataSyncID, " & _
					"[MessageType] = @MessageType, " & _
					"[Message] = @Message, " & _
					"[DateCreated] = @DateCreated " & _
				"WHERE [ID] = @ID"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' An empty Nullable sets DataSyncID to NULL.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' An empty Nullable sets MessageType to NULL.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing sets Message to NULL.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' An empty Nullable sets DateCreated to NULL.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the connection is left open for the caller.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Partial update on the caller's open connection. Only the columns named by the parameters
	''' change, with the same naming rules as the overload that opens its own connection.
	''' </summary>
	Friend Shared Sub Update( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid, _
			ByVal ParamArray aspParams() As SqlParameter _
		)

		' The names are validated before the command touches the connection.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			Dim strSQL As String

			' Each parameter adds one "[Column] = @Column" assignment.
			For Each sqlParam As SqlParameter In aspParams
				' A missing leading @ is rejected before any SQL is built.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' For example, "@MessageType" with value 2 adds "[MessageType] = @MessageType"
					' to the SET list.
					strFields.Add("[" & sqlParam.ParameterName.TrimStart("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next

			' An empty parameter list gives "SET  WHERE", which the server rejects. Including
			' "@ID" makes the key parameter appear twice.
			strSQL = "UPDATE [DataSyncLogs] SET " & String.Join(", ", strFields.ToArray()) & " WHERE [ID] = @ID"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' Parameter objects must not already belong to another command's collection, or
				' AddRange throws.
				sqlCommand.Parameters.AddRange(aspParams)

				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown.
			Throw
		Catch ex As Exception
			' All other errors, including the name check above, are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
	''' <summary>
	''' Updates a record in the database
	''' </summary>
	Friend Shared Sub Update( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid, _
			ByVal guidDataSyncID As System.Nullable(Of Guid), _
			ByVal intMessageType As System.Nullable(Of Integer), _
			ByVal strMessage As String, _
			ByVal dtDateCreated As System.Nullable(Of DateTime) _
		)

		' Full update inside the caller's transaction, so the new values become visible to others
		' only after the caller commits. The transaction must belong to scConnection.
		Try
			' Create SQL statement
			Dim strSQL As String = "UPDATE [DataSyncLogs] SET " & _
					"[DataSyncID] = @DataSyncID, " & _
					"[MessageType] = @MessageType, " & _
					"[Message] = @Message, " & _
					"[DateCreated] = @DateCreated " & _
				"WHERE [ID] = @ID"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				' An empty Nullable writes NULL to DataSyncID.
				If (Not guidDataSyncID.HasValue) Then
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DataSyncID", SqlDbType.UniqueIdentifier).Value = guidDataSyncID
				End If

				' An empty Nullable writes NULL to MessageType.
				If (Not intMessageType.HasValue) Then
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@MessageType", SqlDbType.Int).Value = intMessageType
				End If

				' Nothing writes NULL to Message.
				If (strMessage Is Nothing) Then
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@Message", SqlDbType.NVarChar).Value = strMessage
				End If

				' An empty Nullable writes NULL to DateCreated.
				If (Not dtDateCreated.HasValue) Then
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
				Else
					sqlCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
				End If


				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and nothing is rolled back here.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub
	''' <summary>
	''' Partial update inside the caller's transaction. Only the named columns change, and the
	''' change stays uncommitted until the caller commits.
	''' </summary>
	Friend Shared Sub Update( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid, _
			ByVal ParamArray aspParams() As SqlParameter _
		)

		' Names are checked before the command exists.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			Dim strSQL As String

			' SET assignments follow the order of the parameters.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected with an ApplicationException, which the handler
				' below wraps.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name is the parameter name minus its leading @, in brackets.
					strFields.Add("[" & sqlParam.ParameterName.TrimStart("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next

			' With no parameters the SET list is empty and the statement fails on the server.
			strSQL = "UPDATE [DataSyncLogs] SET " & String.Join(", ", strFields.ToArray()) & " WHERE [ID] = @ID"

			' Create database command
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' Each parameter object can belong to only this command's collection.
				sqlCommand.Parameters.AddRange(aspParams)

				' Execute query
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort is rethrown unchanged.
			Throw
		Catch ex As Exception
			' The transaction is left for the caller to roll back after a failure.
			Throw New ApplicationException("clsDbDataSyncLogs.Update: Error updating record in table ""DataSyncLogs"": " & ex.Message, ex)
		End Try
	End Sub
#End Region

#Region "Shared Methods - Retrieve Data"
	''' <summary>
	''' Gets the first record from the database
	''' </summary>
	Friend Shared Function GetDataRow() As clsDrDataSyncLogs
		' Nothing is the result when the table holds no rows.
		Dim row As clsDrDataSyncLogs = Nothing

		' Reads every row of the table into a typed table and returns the first one. With no ORDER
		' BY, which row comes first is up to the server, so this is not a stable choice when there
		' are several rows.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The adapter only reads here, so no insert, update or delete commands are
					' needed.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						Using dt As New clsDtDataSyncLogs()
							' Fill matches result columns to the typed table's columns by name, so
							' the five columns of the SELECT land in the columns InitClass
							' created.
							sqlDataAdapter.Fill(dt)
							' An empty result leaves row as Nothing.
							If dt.Rows.Count > 0 Then
								' The cast holds because NewRowFromBuilder makes every row of this
								' table a clsDrDataSyncLogs.
								row = CType(dt.Rows(0), clsDrDataSyncLogs)
							End If
						End Using
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and no partial row is returned.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Callers must test for Nothing before reading any property.
		Return row
	End Function

	Friend Shared Function GetDataRow( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing means no row matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' The SQL is built and checked before any connection is opened.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' The select list is fixed, so the result always fits the typed table's columns.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Each parameter gives one equality test, in the order passed.
			For Each sqlParam As SqlParameter In aspParams
				' The leading @ is required because the same name is used as the placeholder.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' Trim removes @ from both ends of the name, so "@Message" becomes the column
					' name "Message".
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' The WHERE keyword is added only when at least one test exists, which keeps the
			' no-parameter call valid.
			If (strFields.Count > 0) Then
				' Join here is the Visual Basic Strings.Join function, which puts " AND " between
				' the tests.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The caller's parameter objects join this command's collection, so they
					' cannot be reused in another call afterwards.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter runs the SELECT when Fill is called.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						Using dt As New clsDtDataSyncLogs()
							' All matching rows are read even though only the first is returned.
							sqlDataAdapter.Fill(dt)
							' No match leaves the result as Nothing.
							If (dt.Rows.Count > 0) Then
								' Which of several matches comes first is not fixed, because the
								' query has no ORDER BY.
								row = CType(dt.Rows(0), clsDrDataSyncLogs)
							End If
						End Using
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures, including the name check, are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Nothing is returned when no row matched.
		Return row
	End Function

	Friend Shared Function GetDataRowLike( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing is the result when nothing matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' The WHERE clause is assembled from the parameters before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' The select list is the same five columns as every other read.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Each parameter adds one condition, in the order given.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The choice depends on the runtime type of Value. A DBNull or Integer value
					' takes the equality branch, and a DBNull compared with = matches no rows
					' under standard SQL NULL comparison.
					If TypeOf (sqlParam.Value) Is String Then
						' A string without wildcards still matches like equality, so "done" finds
						' only messages equal to "done".
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Non-string values, such as a Guid for DataSyncID, are compared for
						' equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If
				End If
			Next
			' With no parameters there is no WHERE clause, and every row qualifies.
			If (strFields.Count > 0) Then
				' All conditions must hold, because they are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameter objects now belong to this command's collection.
					sqlCommand.Parameters.AddRange(aspParams)

					' This adapter is used only to read.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						Using dt As New clsDtDataSyncLogs()
							' Every match is read, and only the first is kept.
							sqlDataAdapter.Fill(dt)
							' No match leaves the result as Nothing.
							If (dt.Rows.Count > 0) Then
								' Without ORDER BY, the first match is whichever row the server
								' returns first.
								row = CType(dt.Rows(0), clsDrDataSyncLogs)
							End If
						End Using
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetDataRow name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Nothing is returned when nothing matched.
		Return row
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal guidID As Guid _
		) As clsDrDataSyncLogs
		' Nothing is returned when no row has this ID.
		Dim row As clsDrDataSyncLogs = Nothing

		' Reads the single row whose ID equals the given Guid.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' AddWithValue above infers a UniqueIdentifier parameter from the Guid.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						Using dt As New clsDtDataSyncLogs()
							' At most the rows with this ID are read.
							sqlDataAdapter.Fill(dt)
							' A missing key leaves the result as Nothing.
							If (dt.Rows.Count > 0) Then
								' The cast is valid because rows of this table are built by
								' NewRowFromBuilder.
								row = CType(dt.Rows(0), clsDrDataSyncLogs)
							End If
						End Using
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Callers must check for Nothing, which means no row has this ID.
		Return row
	End Function
	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataTable() As clsDtDataSyncLogs
		' The table is created inside the Try. If anything fails, the exception leaves before the
		' Return, so no half-built table is returned.
		Dim table As clsDtDataSyncLogs

		' Reads the whole table into a new typed table. An empty database table gives an empty
		' typed table, not Nothing.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Fill adds the rows to the new table, with columns matched by name.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The returned table is not tied to any connection.
		Return table
	End Function

	''' <summary>
	''' Reads the whole table sorted by the caller's ORDER BY text, which CheckOrderBy screens while
	''' the SQL string is built. For example, "DateCreated DESC" returns the newest rows first.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String _
		) As clsDtDataSyncLogs
		' Holds the filled table, or nothing if an exception left the method.
		Dim table As clsDtDataSyncLogs

		' A rejected sort expression throws before the connection is opened.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The adapter runs the sorted SELECT.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Fill keeps the server's row order, so the typed table's row order is the
						' sort order.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' A rejected sort and any database error both arrive wrapped under the GetDataTable
			' name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The rows come back in the requested order.
		Return table
	End Function
	Friend Shared Function GetDataTable( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' The table stays unassigned until Fill runs.
		Dim table As clsDtDataSyncLogs

		' Names are checked before any connection exists.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' The fixed select list keeps the result in step with the typed columns.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test is added per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' The leading @ is required.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' "@X" gives "[X] = @X".
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' With no parameters, every row is returned.
			If (strFields.Count > 0) Then
				' Tests are combined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Rows are added to the new typed table.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' An empty table means no row matched.
		Return table
	End Function
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the filled, sorted table.
		Dim table As clsDtDataSyncLogs

		' Both the names and the sort text are checked before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The name minus @ becomes the bracketed column name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' WHERE is added only when at least one test exists.
			If (strFields.Count > 0) Then
				' All tests must hold.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY goes after WHERE, as SQL grammar requires, and its text is checked here
			' before the connection opens.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The caller's parameters join this command's collection.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' The typed table keeps the server's sort order.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetDataTable name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matching rows, or an empty table.
		Return table
	End Function


	Friend Shared Function GetDataTableLike( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the filled typed table.
		Dim table As clsDtDataSyncLogs

		' Conditions are built before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter, in the order given.
			For Each sqlParam As SqlParameter In aspParams
				' The @ prefix is required.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The runtime type of Value chooses the operator, so a DBNull value falls to
					' =.
					If TypeOf (sqlParam.Value) Is String Then
						' % matches any run of characters and _ matches one character within the
						' parameter's value.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Guid, Integer and DateTime values use exact equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' With no parameters, every row is returned.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameter objects now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Every matching row is added.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' An empty table means no row matched.
		Return table
	End Function

	''' <summary>
	''' The pattern-matching read with the caller's ORDER BY applied after the WHERE clause.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
			ByVal strOrderBy As String, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the sorted result.
		Dim table As clsDtDataSyncLogs

		' Names and sort text are validated before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards in the value widen the match.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The checked ORDER BY text follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Rows arrive in the sorted order.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matching rows, or an empty table.
		Return table
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the rows whose ID equals guidID.
		Dim table As clsDtDataSyncLogs

		' Reads the rows whose ID equals the given key into a typed table. An unknown key gives an
		' empty table rather than Nothing.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' AddWithValue above typed @ID as UniqueIdentifier from the Guid.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Fill adds the matching rows.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Callers can test Count for 0 to detect an unknown key.
		Return table
	End Function

	''' <summary>
	''' Key lookup with the caller's sort applied. Since the filter is on ID, the sort only matters
	''' if several rows share that ID.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' The sort text is screened while the SQL string is built, before the connection opens.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill table
						table = New clsDtDataSyncLogs()
						' Fill adds the matching rows.
						sqlDataAdapter.Fill(table)
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures, including a rejected sort, are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows, or an empty table.
		Return table
	End Function

	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataSet() As clsDsDataSyncLogs
		' Holds the filled dataset.
		Dim ds As clsDsDataSyncLogs

		' Reads the whole table into a new clsDsDataSyncLogs dataset rather than a standalone
		' typed table.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the dataset's table named "DataSyncLogs". Fill creates a
						' table by that name if the dataset has none.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetDataSet name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset is not tied to any connection.
		Return ds
	End Function

	''' <summary>
	''' Reads the whole table into a dataset, sorted by the caller's screened ORDER BY text.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String _
		) As clsDsDataSyncLogs
		' Holds the filled dataset.
		Dim ds As clsDsDataSyncLogs

		' A rejected sort text throws before the connection opens.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows land in the "DataSyncLogs" table in the server's sort order.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted dataset.
		Return ds
	End Function
	''' <summary>
	''' Reads the rows matching all parameters by equality into a dataset. No parameters means every
	''' row.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the filled dataset.
		Dim ds As clsDsDataSyncLogs

		' Parameter names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' "@DataSyncID" gives "[DataSyncID] = @DataSyncID".
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' WHERE is added only when a test exists.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Matching rows go into the "DataSyncLogs" table of the new dataset.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset's table is empty when nothing matched.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered read into a dataset, sorted by the caller's screened text.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are validated before any connection.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The bracketed column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' With no parameters, only the sort applies.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Sorted rows go into the dataset.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted matching rows.
		Return ds
	End Function


	Friend Shared Function GetDataSetLike( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' The @ prefix is required.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value selects the LIKE operator.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards in the value apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means all rows.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Matching rows go into the "DataSyncLogs" table.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset's table is empty when nothing matched.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching dataset read with the caller's sort.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
			ByVal strOrderBy As String, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are checked before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' The value is the pattern.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The screened ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows arrive sorted.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches in a dataset.
		Return ds
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset for this key.
		Dim ds As clsDsDataSyncLogs

		' Reads the rows with the given ID into a dataset. An unknown key leaves its table empty.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' @ID was typed as UniqueIdentifier by AddWithValue.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the "DataSyncLogs" table.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Key lookup into a dataset with the caller's screened sort.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' The sort text is checked while the SQL is built.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the dataset.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Gets a dataset that can be used to update the database
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset for this key.
		Dim ds As clsDsDataSyncLogs

		' Runs the same key query as GetDataSet with a Guid and fills a new dataset. Only the
		' wording of the error message differs.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' The adapter is disposed on return, so no update commands travel with the
					' dataset. Changes to it must be written back through Update or the other
					' write methods.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the "DataSyncLogs" table.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetRecord name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered dataset read, identical in its SQL to GetDataSet with parameters.
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' Names are checked before any connection.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters returns every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the dataset.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching dataset read, the same as GetDataSetLike apart from the error wording.
	''' </summary>
	Friend Shared Function GetRecordLike( _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the result.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built before the connection opens.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else

					' A String value gives LIKE, and anything else gives =.
					If TypeOf (sqlParam.Value) Is String Then
						' The string's % and _ act as wildcards.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' The value must equal the column exactly.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' The parameters now belong to this command.
					sqlCommand.Parameters.AddRange(aspParams)

					' The adapter is used only for reading.
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						' Fill dataset
						ds = New clsDsDataSyncLogs()
						' Rows go into the dataset.
						sqlDataAdapter.Fill(ds, "DataSyncLogs")
					End Using
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Gets the first record from the database
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection _
		) As clsDrDataSyncLogs
		' Nothing when the table is empty.
		Dim row As clsDrDataSyncLogs = Nothing

		' Returns the first row of an unordered read on the caller's connection. Fill opens that
		' connection itself if it is closed and closes it again afterwards, and leaves an already
		' open connection open.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' The whole table is read to get one row.
						sqlDataAdapter.Fill(dt)
						' An empty result leaves the result as Nothing.
						If dt.Rows.Count > 0 Then
							' Without ORDER BY, which row is first is up to the server.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first row, or Nothing.
		Return row
	End Function

	''' <summary>
	''' First row matching all parameters by equality, read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing when nothing matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' Names are validated before the connection is used.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' Trim strips @ from the name to form the column name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' With no parameters, the first row of the whole table is returned.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' Fill opens a closed connection for the read and closes it again.
						sqlDataAdapter.Fill(dt)
						' No match leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The first of possibly several matches.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first match, or Nothing.
		Return row
	End Function

	''' <summary>
	''' First row matching the parameters, with LIKE for strings, read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataRowLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing when nothing matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' Conditions are built before the connection is used.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' For example, "fail%" matches messages starting with "fail".
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Non-string values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If
				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' All matches are read.
						sqlDataAdapter.Fill(dt)
						' No match leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The first match is kept.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first match, or Nothing.
		Return row
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDrDataSyncLogs
		' Nothing when no row has this ID.
		Dim row As clsDrDataSyncLogs = Nothing

		' Key lookup on the caller's connection, which Fill opens and closes if it was closed.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' Rows with this ID are read.
						sqlDataAdapter.Fill(dt)
						' An unknown key leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The cast holds for rows of this table.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The row, or Nothing.
		Return row
	End Function
	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection _
		) As clsDtDataSyncLogs
		' Holds the filled table.
		Dim table As clsDtDataSyncLogs

		' Reads the whole table on the caller's connection, leaving that connection in the open or
		' closed state it had before.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Fill adds all rows.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' All rows of the table.
		Return table
	End Function

	''' <summary>
	''' Whole-table read on the caller's connection with the caller's screened sort. Note that the
	''' sort text comes first in this signature.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' The sort text is checked while the SQL is built.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted table.
		Return table
	End Function
	''' <summary>
	''' Equality-filtered read on the caller's connection into a typed table.
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The name minus @ becomes the bracketed column.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters means every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Matching rows are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' An empty table means no match.
		Return table
	End Function
	''' <summary>
	''' Equality-filtered, sorted read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' Names and sort text are checked before the read.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' With no parameters, only the sort applies.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return table
	End Function


	''' <summary>
	''' Pattern-matching read on the caller's connection into a typed table.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' Conditions are built before the read.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards in the value apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Matching rows are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return table
	End Function

	''' <summary>
	''' Pattern-matching, sorted read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' The string is the pattern.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The checked sort follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return table
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' Key lookup on the caller's connection into a typed table. An unknown key gives an empty
		' table.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' @ID was typed from the Guid.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows with this ID are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Rows with this ID.
		Return table
	End Function

	''' <summary>
	''' Key lookup with the caller's sort on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the result.
		Dim table As clsDtDataSyncLogs

		' The sort is screened while the SQL is built.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows are added in sort order.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Rows with this ID.
		Return table
	End Function

	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Whole-table read into a dataset on the caller's connection.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset's "DataSyncLogs" table.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The filled dataset.
		Return ds
	End Function

	''' <summary>
	''' Whole-table, sorted read into a dataset on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' The sort text is screened first.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted dataset.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The bracketed column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters means every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Matching rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered, sorted dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are validated first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters leaves only the sort.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return ds
	End Function


	''' <summary>
	''' Pattern-matching dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards in the value apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Matching rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching, sorted dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' The string is the pattern.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The checked sort follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return ds
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Key lookup into a dataset on the caller's connection.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows with this ID go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Key lookup into a dataset with the caller's sort, on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' The sort text is screened first.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Gets a dataset that can be used to update the database
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Same key query as GetDataSet on the caller's connection, differing only in the error
		' wording.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' No update commands are kept with the result, because the adapter is disposed on
				' return.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the "DataSyncLogs" table.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetRecord name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters returns every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching dataset read on the caller's connection.
	''' </summary>
	Friend Shared Function GetRecordLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else

					' A String value gives LIKE, and others give =.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Exact equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Gets the first record from the database
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction _
		) As clsDrDataSyncLogs
		' Nothing when the table is empty.
		Dim row As clsDrDataSyncLogs = Nothing

		' First row of an unordered read inside the caller's transaction. The command must carry
		' the transaction, because SqlClient refuses commands on a connection with a pending local
		' transaction unless they do, and reads inside it see that transaction's own uncommitted
		' changes.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' The whole table is read.
						sqlDataAdapter.Fill(dt)
						' An empty result leaves the result as Nothing.
						If dt.Rows.Count > 0 Then
							' The first row the server returned.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the transaction is left to the caller.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first row, or Nothing.
		Return row
	End Function

	''' <summary>
	''' First equality match, read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing when nothing matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters means the first row of the whole table.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' All matches are read.
						sqlDataAdapter.Fill(dt)
						' No match leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The first match is kept.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first match, or Nothing.
		Return row
	End Function

	''' <summary>
	''' First pattern match, read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataRowLike( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDrDataSyncLogs
		' Nothing when nothing matched.
		Dim row As clsDrDataSyncLogs = Nothing

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If
				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' All matches are read.
						sqlDataAdapter.Fill(dt)
						' No match leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The first match is kept.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The first match, or Nothing.
		Return row
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataRow( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		) As clsDrDataSyncLogs
		' Nothing when no row has this ID.
		Dim row As clsDrDataSyncLogs = Nothing

		' Key lookup inside the caller's transaction, so a row inserted earlier in the same
		' transaction is found before commit.
		Try
			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					Using dt As New clsDtDataSyncLogs()
						' Rows with this ID are read.
						sqlDataAdapter.Fill(dt)
						' An unknown key leaves the result as Nothing.
						If (dt.Rows.Count > 0) Then
							' The matching row.
							row = CType(dt.Rows(0), clsDrDataSyncLogs)
						End If
					End Using
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataRow: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The row, or Nothing.
		Return row
	End Function
	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Whole-table read inside the caller's transaction.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' All rows are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' All rows.
		Return table
	End Function

	''' <summary>
	''' Whole-table, sorted read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' The sort text is screened first.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted table.
		Return table
	End Function
	''' <summary>
	''' Equality-filtered read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters means every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Matching rows are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return table
	End Function
	''' <summary>
	''' Equality-filtered, sorted read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters leaves only the sort.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return table
	End Function


	''' <summary>
	''' Pattern-matching read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If
				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Matching rows are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return table
	End Function

	''' <summary>
	''' Pattern-matching, sorted read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' The string is the pattern.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If
				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The checked sort follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return table
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' Key lookup into a typed table inside the caller's transaction.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows with this ID are added.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Rows with this ID.
		Return table
	End Function

	''' <summary>
	''' Key lookup with the caller's sort inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		) As clsDtDataSyncLogs
		' Holds the table.
		Dim table As clsDtDataSyncLogs

		' The sort text is screened first.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill table
					table = New clsDtDataSyncLogs()
					' Rows are added in sort order.
					sqlDataAdapter.Fill(table)
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataTable: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Rows with this ID.
		Return table
	End Function

	''' <summary>
	''' Gets all records from the database
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Whole-table read into a dataset inside the caller's transaction.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the "DataSyncLogs" table.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset.
		Return ds
	End Function

	''' <summary>
	''' Whole-table, sorted dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' The sort text is screened first.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The sorted dataset.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters means every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Matching rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function
	''' <summary>
	''' Equality-filtered, sorted dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters leaves only the sort.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' ORDER BY follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return ds
	End Function


	''' <summary>
	''' Pattern-matching dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Other values compare for equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Matching rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching, sorted dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names and sort text are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' A String value gives a LIKE test.
					If TypeOf (sqlParam.Value) Is String Then
						' The string is the pattern.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' A non-string value gives an equality test.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' The checked sort follows WHERE.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows arrive sorted.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' Sorted matches.
		Return ds
	End Function

	''' <summary>
	''' Gets data from the database based on a primary key
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Key lookup into a dataset inside the caller's transaction.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetDataSet: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Gets a dataset that can be used to update the database
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Same key query as GetDataSet inside the caller's transaction, differing only in the
		' error wording.
		Try

			' Create SQL statement
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs] " & _
				"WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' Add parameters
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				' No update commands are kept, because the adapter is disposed on return.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the "DataSyncLogs" table.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped under the GetRecord name.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The dataset for this key.
		Return ds
	End Function

	''' <summary>
	''' Equality-filtered dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Names are checked first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One equality test per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else
					' The column name comes from the parameter name.
					strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
				End If
			Next
			' No parameters returns every row.
			If (strFields.Count > 0) Then
				' Tests are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

	''' <summary>
	''' Pattern-matching dataset read inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetRecordLike( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal ParamArray aspParams As SqlParameter() _
		) As clsDsDataSyncLogs
		' Holds the dataset.
		Dim ds As clsDsDataSyncLogs

		' Conditions are built first.
		Try
			' Create SQL statement
			Dim strFields As New List(Of String)
			' Base SELECT without a filter.
			Dim strSQL As String = "SELECT " & _
				"[ID], " & _
				"[DataSyncID], " & _
				"[MessageType], " & _
				"[Message], " & _
				"[DateCreated] " & _
				"FROM [DataSyncLogs]"

			' One condition per parameter.
			For Each sqlParam As SqlParameter In aspParams
				' A name without @ is rejected.
				If Not sqlParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
				Else

					' A String value gives LIKE, and others give =.
					If TypeOf (sqlParam.Value) Is String Then
						' Wildcards apply.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] LIKE " & sqlParam.ParameterName)
					Else
						' Exact equality.
						strFields.Add("[" & sqlParam.ParameterName.Trim("@"c) & "] = " & sqlParam.ParameterName)
					End If

				End If
			Next
			' No parameters means no filter.
			If (strFields.Count > 0) Then
				' Conditions are joined with AND.
				strSQL &= " WHERE " & Join(strFields.ToArray(), " AND ")
			End If

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters now belong to this command.
				sqlCommand.Parameters.AddRange(aspParams)

				' The adapter is used only for reading.
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					' Fill dataset
					ds = New clsDsDataSyncLogs()
					' Rows go into the dataset.
					sqlDataAdapter.Fill(ds, "DataSyncLogs")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.GetRecord: Error retrieving data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

		' The matching rows.
		Return ds
	End Function

#End Region

#Region "Shared Methods - Delete Data"
	''' <summary>
	''' Deletes a record from the database by its primary key
	''' </summary>
	Friend Shared Sub Delete( _
			ByVal guidID As Guid _
		)

		' Deletes the rows whose ID matches, on a private connection. A key with no row deletes
		' nothing and raises no error, because the affected count is not checked.
		Try
			' Create SQL statement
			Dim strSQL As String = "DELETE FROM [DataSyncLogs] WHERE [ID] = @ID"

			' Create database connection
			Using sqlConnection As New SqlConnection(g_strConnectionString)
				' Open database connection
				sqlConnection.Open()

				' Execute query
				Using sqlCommand As New SqlCommand(strSQL, sqlConnection)
					' Add parameters
					sqlCommand.Parameters.AddWithValue("@ID", guidID)

					' Execute query
					sqlCommand.ExecuteNonQuery()
				End Using

				' Close database connection
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures, such as a referencing row that blocks the delete, are wrapped.
			Throw New ApplicationException("clsDbDataSyncLogs.Delete: Error deleting data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Deletes a record from the database by its primary key
	''' </summary>
	Friend Shared Sub Delete( _
			ByVal scConnection As SqlConnection, _
			ByVal guidID As Guid _
		)

		' Deletes by key on the caller's connection, which must already be open because
		' ExecuteNonQuery does not open it.
		Try
			' Create SQL statement
			Dim strSQL As String = "DELETE FROM [DataSyncLogs] WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection)
				' AddWithValue types @ID as UniqueIdentifier from the Guid.
				sqlCommand.Parameters.AddWithValue("@ID", guidID)
				' The number of affected rows is discarded, so a missing key goes unnoticed.
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the connection stays with the caller.
			Throw New ApplicationException("clsDbDataSyncLogs.Delete: Error deleting data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub
	''' <summary>
	''' Deletes a record from the database by its primary key
	''' </summary>
	Friend Shared Sub Delete( _
			ByVal scConnection As SqlConnection, _
			ByVal stTransaction As SqlTransaction, _
			ByVal guidID As Guid _
		)

		' Deletes by key inside the caller's transaction, so the row stays visible to others until
		' the caller commits and comes back on rollback.
		Try
			' Create SQL statement
			Dim strSQL As String = "DELETE FROM [DataSyncLogs] WHERE [ID] = @ID"

			' Execute query
			Using sqlCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' AddWithValue types @ID from the Guid.
				sqlCommand.Parameters.AddWithValue("@ID", guidID)
				' The affected count is not checked.
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			' A thread abort passes through.
			Throw
		Catch ex As Exception
			' Failures are wrapped, and the transaction is left for the caller to end.
			Throw New ApplicationException("clsDbDataSyncLogs.Delete: Error deleting data from table ""DataSyncLogs"": " & ex.Message, ex)
		End Try

	End Sub

#End Region


#Region "Strongly Typed DataTable"
	''' <summary>
	''' Strongly typed class for table "DataSyncLogs"
	''' </summary>
	Friend Class clsDtDataSyncLogs
		Inherits TypedTableBase(Of clsDrDataSyncLogs)

#Region "Private class-level variables"
		''' <summary>
		''' Cached column objects, set by InitClass for a new table or by InitVars after cloning or
		''' deserializing, so the typed row can index by column object instead of by name.
		''' </summary>
		Private m_dcID As DataColumn
		Private m_dcDataSyncID As DataColumn
		Private m_dcMessageType As DataColumn
		Private m_dcMessage As DataColumn
		Private m_dcDateCreated As DataColumn
#End Region

#Region "Default constructor"
		''' <summary>
		''' Default constructor
		''' </summary>
		Public Sub New()
			' The base constructor must run first, so the table exists before its name and columns
			' are set.
			MyBase.New()
			' The table name matches the one the GetDataSet methods pass to Fill.
			TableName = "DataSyncLogs"
			' BeginInit and EndInit bracket the column setup so the columns are added while the
			' table is still initializing.
			BeginInit()
			InitClass()
			EndInit()
		End Sub
#End Region

#Region "Internal constructor - copies settings from another table"
		''' <summary>
		''' Internal constructor - copies settings from another table
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			' Copies only table-level settings from another table and adds no columns, so the
			' column fields stay unset until InitVars runs on a filled column set.
			MyBase.New()
			TableName = table.TableName
			' The passed table must belong to a DataSet, because its DataSet's settings are read
			' here and a table without one would throw NullReferenceException. Settings equal to
			' the dataset's are left to be inherited.
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by their culture names.
			If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
				Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			' Prefix and MinimumCapacity are copied without the dataset comparison.
			Prefix = table.Prefix
			MinimumCapacity = table.MinimumCapacity
		End Sub
#End Region

#Region "Protected constructor - required for serialization"
		''' <summary>
		''' Protected constructor - required for deserialization
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base restores the columns from the serialized data, so InitVars must rebind the
			' cached fields to those restored columns.
			MyBase.New(info, context)
			InitVars()
		End Sub
#End Region

#Region "Column properties"
		''' <summary>
		''' Exposes the cached column so rows and callers can index without a name lookup.
		''' </summary>
		Public ReadOnly Property IDColumn() As DataColumn
			Get
				Return m_dcID
			End Get
		End Property
		''' <summary>
		''' The DataSyncID column, which allows DBNull.
		''' </summary>
		Public ReadOnly Property DataSyncIDColumn() As DataColumn
			Get
				Return m_dcDataSyncID
			End Get
		End Property
		''' <summary>
		''' The MessageType column, typed Integer.
		''' </summary>
		Public ReadOnly Property MessageTypeColumn() As DataColumn
			Get
				Return m_dcMessageType
			End Get
		End Property
		''' <summary>
		''' The Message column, typed String.
		''' </summary>
		Public ReadOnly Property MessageColumn() As DataColumn
			Get
				Return m_dcMessage
			End Get
		End Property
		''' <summary>
		''' The DateCreated column, typed DateTime.
		''' </summary>
		Public ReadOnly Property DateCreatedColumn() As DataColumn
			Get
				Return m_dcDateCreated
			End Get
		End Property
#End Region

#Region "Count property"
		''' <summary>
		''' Counts all rows in Rows, including rows marked Deleted that have not yet been accepted.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Rows.Count
			End Get
		End Property
#End Region

#Region "Item property"
		''' <summary>
		''' An index outside 0 to Count - 1 throws from Rows.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrDataSyncLogs
			Get
				' The cast holds because NewRowFromBuilder makes every row of this table a
				' clsDrDataSyncLogs.
				Return CType(Rows(index), clsDrDataSyncLogs)
			End Get
		End Property
#End Region

#Region "DataSyncLogsRowChanging event"
		''' <summary>
		''' Raised from OnRowChanging below, before a change is applied.
		''' </summary>
		Public Event DataSyncLogsRowChanging As DataSyncLogsRowChangeEventHandler
#End Region

#Region "DataSyncLogsRowChanged event"
		''' <summary>
		''' Raised from OnRowChanged after a change is applied.
		''' </summary>
		Public Event DataSyncLogsRowChanged As DataSyncLogsRowChangeEventHandler
#End Region

#Region "DataSyncLogsRowDeleting event"
		''' <summary>
		''' Raised from OnRowDeleting before a row is marked deleted.
		''' </summary>
		Public Event DataSyncLogsRowDeleting As DataSyncLogsRowChangeEventHandler
#End Region

#Region "DataSyncLogsRowDeleted event"
		''' <summary>
		''' Raised from OnRowDeleted after a row is marked deleted.
		''' </summary>
		Public Event DataSyncLogsRowDeleted As DataSyncLogsRowChangeEventHandler
#End Region

#Region "AddDataSyncLogsRow method"
		''' <summary>
		''' Adds a row, which must have been created by this table through NewDataSyncLogsRow, to
		''' Rows.
		''' </summary>
		Public Overloads Sub AddDataSyncLogsRow(ByVal row As clsDrDataSyncLogs)
			Rows.Add(row)
		End Sub
		''' <summary>
		''' Builds and adds a row in one call. Every parameter is non-nullable, so this overload
		''' cannot leave a column NULL; for that, create the row with NewDataSyncLogsRow, call the
		''' SetXNull methods and add it with the other overload.
		''' </summary>
		Public Overloads Function AddDataSyncLogsRow( _
			ByVal ID As Guid, _
				ByVal DataSyncID As Guid, _
				ByVal MessageType As Integer, _
				ByVal Message As String, _
				ByVal DateCreated As DateTime _
			) As clsDrDataSyncLogs
			' NewRow goes through NewRowFromBuilder, so the cast to the typed row holds.
			Dim rowsdtDataSyncLogsRow As clsDrDataSyncLogs = CType(NewRow(), clsDrDataSyncLogs)
			' The order must match the column order set in InitClass: ID, DataSyncID, MessageType,
			' Message, DateCreated.
			Dim columnValuesArray() As Object = New Object() {ID, DataSyncID, MessageType, Message, DateCreated}
			' Setting ItemArray assigns all five columns in order.
			rowsdtDataSyncLogsRow.ItemArray = columnValuesArray
			' Adding runs the column rules, so a row breaking them is refused here.
			Rows.Add(rowsdtDataSyncLogsRow)
			' The returned row is already attached to this table.
			Return rowsdtDataSyncLogsRow
		End Function
#End Region

#Region "Clone method"
		''' <summary>
		''' The base Clone copies the schema through CreateInstance, but the copy's cached column
		''' fields are still empty, so InitVars binds them to the copied columns.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As clsDtDataSyncLogs = CType(MyBase.Clone(), clsDtDataSyncLogs)
			cln.InitVars()
			Return cln
		End Function
#End Region

#Region "CreateInstance method"
		''' <summary>
		''' Lets the base class build copies of this typed table rather than a plain DataTable.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New clsDtDataSyncLogs()
		End Function
#End Region

#Region "InitVars method"
		''' <summary>
		''' Looks columns up by name. A missing column leaves its field as Nothing, and typed row
		''' access through that field then fails.
		''' </summary>
		Friend Sub InitVars()
			m_dcID = Columns("ID")
			m_dcDataSyncID = Columns("DataSyncID")
			m_dcMessageType = Columns("MessageType")
			m_dcMessage = Columns("Message")
			m_dcDateCreated = Columns("DateCreated")
		End Sub
#End Region

#Region "InitClass method"
		Private Sub InitClass()
			' MappingType.Element makes each column an XML element when the table is written as
			' XML.
			m_dcID = New DataColumn("ID", GetType(Guid), Nothing, MappingType.Element)
			' ID is the only column that refuses DBNull.
			m_dcID.AllowDBNull = False
			Columns.Add(m_dcID)
			m_dcDataSyncID = New DataColumn("DataSyncID", GetType(Guid), Nothing, MappingType.Element)
			' The other four columns accept DBNull, matching the NULLs the Insert and Update
			' methods can send.
			m_dcDataSyncID.AllowDBNull = True
			Columns.Add(m_dcDataSyncID)
			m_dcMessageType = New DataColumn("MessageType", GetType(Integer), Nothing, MappingType.Element)
			m_dcMessageType.AllowDBNull = True
			Columns.Add(m_dcMessageType)
			m_dcMessage = New DataColumn("Message", GetType(String), Nothing, MappingType.Element)
			m_dcMessage.AllowDBNull = True
			Columns.Add(m_dcMessage)
			m_dcDateCreated = New DataColumn("DateCreated", GetType(DateTime), Nothing, MappingType.Element)
			m_dcDateCreated.AllowDBNull = True
			Columns.Add(m_dcDateCreated)

		End Sub
#End Region

#Region "NewDataSyncLogsRow method"
		''' <summary>
		''' The new row is detached until it is added with AddDataSyncLogsRow.
		''' </summary>
		Public Function NewDataSyncLogsRow() As clsDrDataSyncLogs
			Return CType(NewRow(), clsDrDataSyncLogs)
		End Function
#End Region

#Region "NewRowFromBuilder method"
		''' <summary>
		''' This override makes every row this table creates, including rows made by Fill, a
		''' clsDrDataSyncLogs.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New clsDrDataSyncLogs(builder)
		End Function
#End Region

#Region "GetRowType method"
		''' <summary>
		''' Tells the base class which row type this table holds.
		''' </summary>
		Protected Overrides Function GetRowType() As Type
			Return GetType(clsDrDataSyncLogs)
		End Function
#End Region

#Region "OnRowChanged method"
		''' <summary>
		''' The base method runs first so the standard RowChanged event fires before the typed one.
		''' </summary>
		Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			' DataSyncLogsRowChangedEvent is the hidden delegate field Visual Basic generates for
			' the event, so the typed arguments are only built when a handler is attached.
			If (Not (DataSyncLogsRowChangedEvent) Is Nothing) Then
				' The standard arguments are rewrapped with the row cast to the typed row.
				RaiseEvent DataSyncLogsRowChanged(Me, New clsDtDataSyncLogsRowChangeEventArgs(CType(e.Row, clsDrDataSyncLogs), e.Action))
			End If
		End Sub
#End Region

#Region "OnRowChanging method"
		Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
			' The base RowChanging event fires first.
			MyBase.OnRowChanging(e)
			' Skips building the typed arguments when no handler is attached.
			If (Not (DataSyncLogsRowChangingEvent) Is Nothing) Then
				RaiseEvent DataSyncLogsRowChanging(Me, New clsDtDataSyncLogsRowChangeEventArgs(CType(e.Row, clsDrDataSyncLogs), e.Action))
			End If
		End Sub
#End Region

#Region "OnRowDeleted method"
		Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
			' The base RowDeleted event fires first.
			MyBase.OnRowDeleted(e)
			' Skips building the typed arguments when no handler is attached.
			If (Not (DataSyncLogsRowDeletedEvent) Is Nothing) Then
				RaiseEvent DataSyncLogsRowDeleted(Me, New clsDtDataSyncLogsRowChangeEventArgs(CType(e.Row, clsDrDataSyncLogs), e.Action))
			End If
		End Sub
#End Region

#Region "OnRowDeleting method"
		Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
			' The base RowDeleting event fires first.
			MyBase.OnRowDeleting(e)
			' Skips building the typed arguments when no handler is attached.
			If (Not (DataSyncLogsRowDeletingEvent) Is Nothing) Then
				RaiseEvent DataSyncLogsRowDeleting(Me, New clsDtDataSyncLogsRowChangeEventArgs(CType(e.Row, clsDrDataSyncLogs), e.Action))
			End If
		End Sub
#End Region

#Region "RemoveDataSyncLogsRow method"
		Public Sub RemoveDataSyncLogsRow(ByVal row As clsDrDataSyncLogs)
			' Rows.Remove detaches the row outright instead of marking it Deleted, so an adapter
			' would not send a delete for it.
			Rows.Remove(row)
		End Sub
#End Region

#Region "DataSyncLogsRowChangeEventHandler delegate"
		''' <summary>
		''' The signature shared by the four typed row events.
		''' </summary>
		Public Delegate Sub DataSyncLogsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtDataSyncLogsRowChangeEventArgs)
#End Region

	End Class
#End Region

#Region "Strongly Typed DataRow"
	''' <summary>
	''' Strongly typed class for table "DataSyncLogs"
	''' </summary>
	Friend Class clsDrDataSyncLogs
		Inherits DataRow

#Region "Private class-level variables"
		''' <summary>
		''' The owning typed table, cached so the properties can reach its column objects.
		''' </summary>
		Private m_dtDataSyncLogs As clsDtDataSyncLogs
#End Region

#Region "Internal constructor - used by NewRowFromBuilder"
		''' <summary>
		''' Internal constructor - used by NewRowFromBuilder
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			' The builder supplied by the table ties this row to it.
			MyBase.New(rb)
			' Table is set by the base constructor, so the cast gives the owning typed table.
			m_dtDataSyncLogs = CType(Table, clsDtDataSyncLogs)
		End Sub
#End Region

#Region "Column properties"
		''' <summary>
		''' ID cannot be DBNull in a stored row because the column refuses it, so no null check is
		''' needed here.
		''' </summary>
		Public Property ID() As Guid
			Get
				Return CType(Me(m_dtDataSyncLogs.IDColumn), Guid)
			End Get
			Set(ByVal value As Guid)
				Me(m_dtDataSyncLogs.IDColumn) = value
			End Set
		End Property
		''' <summary>
		''' Reading a NULL DataSyncID throws, so callers should check IsDataSyncIDNull first.
		''' </summary>
		Public Property DataSyncID() As Guid
			Get
				Try
					' Casting DBNull to Guid raises InvalidCastException.
					Return CType(Me(m_dtDataSyncLogs.DataSyncIDColumn), Guid)
				Catch e As InvalidCastException
					' The cast failure is turned into the StrongTypingException that typed
					' datasets use for null columns.
					Throw New StrongTypingException("The value for column 'DataSyncID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set(ByVal value As Guid)
				Me(m_dtDataSyncLogs.DataSyncIDColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns True when DataSyncID holds DBNull.
		''' </summary>
		Public Function IsDataSyncIDNull() As Boolean
			Return IsNull(m_dtDataSyncLogs.DataSyncIDColumn)
		End Function
		Public Sub SetDataSyncIDNull()
			' System.Convert.DBNull is the same value as DBNull.Value.
			Me(m_dtDataSyncLogs.DataSyncIDColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Reading a NULL MessageType throws, so check IsMessageTypeNull first.
		''' </summary>
		Public Property MessageType() As Integer
			Get
				Try
					' A DBNull value fails this cast.
					Return CType(Me(m_dtDataSyncLogs.MessageTypeColumn), Integer)
				Catch e As InvalidCastException
					' The cast failure is turned into a StrongTypingException.
					Throw New StrongTypingException("The value for column 'MessageType' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set(ByVal value As Integer)
				Me(m_dtDataSyncLogs.MessageTypeColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns True when MessageType holds DBNull.
		''' </summary>
		Public Function IsMessageTypeNull() As Boolean
			Return IsNull(m_dtDataSyncLogs.MessageTypeColumn)
		End Function
		Public Sub SetMessageTypeNull()
			' Stores DBNull in MessageType.
			Me(m_dtDataSyncLogs.MessageTypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Reading a NULL Message throws rather than returning Nothing, so check IsMessageNull
		''' first.
		''' </summary>
		Public Property Message() As String
			Get
				Try
					' Casting DBNull to String fails.
					Return CType(Me(m_dtDataSyncLogs.MessageColumn), String)
				Catch e As InvalidCastException
					' The cast failure is turned into a StrongTypingException.
					Throw New StrongTypingException("The value for column 'Message' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set(ByVal value As String)
				Me(m_dtDataSyncLogs.MessageColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns True when Message holds DBNull.
		''' </summary>
		Public Function IsMessageNull() As Boolean
			Return IsNull(m_dtDataSyncLogs.MessageColumn)
		End Function
		Public Sub SetMessageNull()
			' Stores DBNull in Message.
			Me(m_dtDataSyncLogs.MessageColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' Date is the Visual Basic name for DateTime. Reading a NULL DateCreated throws, so check
		''' IsDateCreatedNull first.
		''' </summary>
		Public Property DateCreated() As Date
			Get
				Try
					' A DBNull value fails this cast.
					Return CType(Me(m_dtDataSyncLogs.DateCreatedColumn), DateTime)
				Catch e As InvalidCastException
					' The cast failure is turned into a StrongTypingException.
					Throw New StrongTypingException("The value for column 'DateCreated' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set(ByVal value As Date)
				Me(m_dtDataSyncLogs.DateCreatedColumn) = value
			End Set
		End Property
		''' <summary>
		''' Returns True when DateCreated holds DBNull.
		''' </summary>
		Public Function IsDateCreatedNull() As Boolean
			Return IsNull(m_dtDataSyncLogs.DateCreatedColumn)
		End Function
		Public Sub SetDateCreatedNull()
			' Stores DBNull in DateCreated.
			Me(m_dtDataSyncLogs.DateCreatedColumn) = System.Convert.DBNull
		End Sub
#End Region

	End Class
#End Region

#Region "Strongly Typed DataTable Row Changed EventArgs"
	''' <summary>
	''' Row event argument class
	''' </summary>
	Friend Class clsDtDataSyncLogsRowChangeEventArgs
		Inherits EventArgs

		''' <summary>
		''' Set once in the constructor and exposed read-only.
		''' </summary>
		Private eventRow As clsDrDataSyncLogs
		''' <summary>
		''' Which change triggered the event, such as Add, Change or Delete.
		''' </summary>
		Private eventAction As DataRowAction

		''' <summary>
		''' Built by the table's On... overrides from the standard event arguments.
		''' </summary>
		Public Sub New(ByVal row As clsDrDataSyncLogs, ByVal action As DataRowAction)
			Me.eventRow = row
			Me.eventAction = action
		End Sub

		''' <summary>
		''' The typed row the event is about.
		''' </summary>
		Public ReadOnly Property Row() As clsDrDataSyncLogs
			Get
				Return Me.eventRow
			End Get
		End Property
		''' <summary>
		''' The DataRowAction carried over from the standard event.
		''' </summary>
		Public ReadOnly Property Action() As DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property

	End Class
#End Region

End Class
