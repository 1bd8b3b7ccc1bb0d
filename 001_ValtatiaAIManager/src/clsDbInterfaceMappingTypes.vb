#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

Imports System.Runtime.Serialization

#Region " clsDbInterfaceMappingTypes "

''' <summary>
''' Data access for the InterfaceMappingTypes table, with only shared members. Each operation comes
''' in three forms: one that opens its own connection from mdlDeclaration.g_strConnectionString, one
''' that runs on the caller's connection, and one that runs on the caller's connection inside the
''' caller's transaction. Every failure surfaces as ApplicationException, with the original
''' exception as InnerException.
''' </summary>
Friend NotInheritable Class clsDbInterfaceMappingTypes

#Region " Insert Methods "

	''' <summary>
	''' Inserts one row on a connection of its own. The connection is opened and closed inside this
	''' call.
	''' </summary>
	Friend Shared Sub Insert(intID As Int32, strName As String)

		' Every step, including building the connection from the connection string, sits inside
		' this Try, so a malformed connection string, a failed Open and a server error all reach
		' the caller as the same ApplicationException type.
		Try

			' The statement names both columns explicitly, so the physical column order of the
			' table does not matter; only the names @ID and @Name must match the parameters added
			' below.
			Const c_strSQL As String = _
				"INSERT INTO [InterfaceMappingTypes] " & _
				"([ID], [Name]) " & _
				"VALUES " & _
				"(@ID, @Name)"

			' This method opens its own connection for this one statement. The insert is therefore
			' not part of any transaction the caller holds on another connection.
			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				' Open runs before the command is built, so if the server cannot be reached
				' nothing has been sent, and the Using still disposes the connection on the way
				' out.
				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

					' The parameter is typed as Int explicitly, so the whole Int32 range, zero and
					' negatives included, goes to the server unchanged. Whether a duplicate ID is
					' refused depends on the table's keys on the server; any refusal arrives as a
					' SqlException inside the wrapped exception.
					cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

					' A parameter whose Value is Nothing counts as not supplied, and the statement
					' then fails. A missing name is therefore sent as DBNull and stored as NULL.
					' An empty string is stored as an empty string, not as NULL.
					If (strName Is Nothing) Then
						cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						' No Size is set, so the parameter size follows the length of the value.
						cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
					End If

					' The caller supplies the ID. No generated value is read back.
					cmdCommand.ExecuteNonQuery()

				End Using

				' The explicit Close only runs on success; when ExecuteNonQuery throws, this line
				' is skipped and disposal by the enclosing Using releases the connection instead.
				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			' A thread abort is rethrown first and unwrapped, so the general catch below does not
			' report it as a database error.
			Throw

		Catch ex As Exception
			' The original exception stays as InnerException. A caller looking for a SqlException,
			' such as a key or constraint error, has to inspect it there.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Insert: Error inserting record to table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Runs on the caller's connection, which must already be open because ExecuteNonQuery does not
	''' open it. The connection is not closed here. This overload fails while the connection has a
	''' pending local transaction; the overload that takes the transaction is used then.
	''' </summary>
	Friend Shared Sub Insert(scConnection As SqlClient.SqlConnection, intID As Int32, strName As String)

		' No connection is opened or closed here. A closed scConnection, or one that is Nothing,
		' makes ExecuteNonQuery throw, and that error is wrapped like any other.
		Try

			' The statement text is the same as in the self-connecting overload, so all three
			' Insert forms write the same row and differ only in how the connection and
			' transaction are supplied.
			Const c_strSQL As String = _
				"INSERT INTO [InterfaceMappingTypes] " & _
				"([ID], [Name]) " & _
				"VALUES " & _
				"(@ID, @Name)"

			' Disposing the command at the end of this block leaves scConnection untouched; the
			' caller keeps ownership of it and can run further statements on it.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

				' The same Nothing-to-DBNull rule as the first overload applies, so a Nothing name
				' is stored as NULL on every Insert path.
				If (strName Is Nothing) Then
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				End If

				' No transaction is attached to the command, so this insert is not tied to any
				' SqlTransaction object and needs no later Commit from the caller.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The message text is the same in all three Insert overloads; the inner exception's
			' stack trace is what shows which overload failed.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Insert: Error inserting record to table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Runs inside the caller's transaction. The transaction must belong to scConnection, and
	''' commit or rollback is left to the caller.
	''' </summary>
	Friend Shared Sub Insert(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, intID As Int32, strName As String)

		' stTransaction must still be active. A transaction that was already committed or rolled
		' back cannot carry a new command, and the resulting error is wrapped below.
		Try

			Const c_strSQL As String = _
				"INSERT INTO [InterfaceMappingTypes] " & _
				"([ID], [Name]) " & _
				"VALUES " & _
				"(@ID, @Name)"

			' Passing stTransaction to the constructor enlists the command in it. If stTransaction
			' is Nothing while scConnection has a pending local transaction, execution throws
			' instead of running outside it.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

				If (strName Is Nothing) Then
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				End If

				' No Commit or Rollback follows, even when this call throws; after catching the
				' ApplicationException, the caller decides what happens to the transaction.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The wrapped exception keeps the server error as InnerException, so a caller rolling
			' back its transaction can still inspect the cause.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Insert: Error inserting record to table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

#End Region

#Region " Update Methods "

	''' <summary>
	''' Sets Name for one ID on a connection of its own. A Nothing name stores NULL. A missing ID
	''' changes nothing and raises no error.
	''' </summary>
	Friend Shared Sub Update(intID As Int32, strName As String)

		Try

			' Only Name is written. @ID appears solely in the WHERE clause, so this overload can
			' never change a row's ID.
			Const c_strSQL As String = _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET [Name] = @Name " & _
				"WHERE [ID] = @ID"

			' A fresh connection per call means this update commits on its own and cannot be
			' rolled back together with other work the caller does elsewhere.
			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

					cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

					' A Nothing name clears the column to NULL rather than leaving it unchanged,
					' so a caller that wants to keep the current name must pass it back in.
					If (strName Is Nothing) Then
						cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
					End If

					' The affected-row count is not checked.
					cmdCommand.ExecuteNonQuery()

				End Using

				' Reached only on success; on an exception the Using disposes the connection
				' without this line.
				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The Update message text is shared by all five Update overloads.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Updates the columns named by the parameters, for one ID, on a connection of its own. The
	''' parameter names decide which columns are set.
	''' </summary>
	Friend Shared Sub Update(intID As Int32, ParamArray aspParams As SqlClient.SqlParameter())

		Try

			Dim strSQL As String
			' Holds one "column = parameter" fragment per supplied parameter, in the order the
			' caller passed them.
			Dim alsColumns As New List(Of String)

			' Passing Nothing explicitly instead of a parameter array, or a Nothing element inside
			' it, makes this loop throw a NullReferenceException, which the general catch wraps.
			For Each spParam As SqlClient.SqlParameter In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					' This is thrown inside the Try, so the general catch wraps it once more, and
					' the caller sees the method prefix followed by this text. The check runs
					' before any connection is opened, so a bad name costs no round trip.
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
					' The column name is the parameter name without its '@', wrapped in brackets,
					' and the value stays bound under the same name. For example, a parameter
					' "@Name" yields "[Name] = @Name", so parameter names must match real column
					' names exactly.
					alsColumns.Add(String.Concat("[", spParam.ParameterName.TrimStart("@"c), "] = ", spParam.ParameterName))
				End If
			Next

			' At least one parameter is needed. With none, the SET list is empty, the server
			' rejects the statement, and the error reaches the caller as the ApplicationException
			' below. Example with "@Name": "UPDATE [InterfaceMappingTypes] SET [Name] = @Name
			' WHERE [ID] = @ID".
			strSQL = String.Concat( _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET ", String.Join(", ", alsColumns.ToArray), " " & _
				"WHERE [ID] = @ID")

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' If a caller also supplies a parameter named "@ID", the SET list gains "[ID]
					' = @ID" and the command ends up holding two parameters named @ID.
					cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID
					' Each SqlParameter joins this command's collection. ADO.NET refuses an
					' instance already added to another command's collection, so callers pass
					' fresh parameter objects for every call.
					cmdCommand.Parameters.AddRange(aspParams)

					' The affected-row count is not checked. An ID with no matching row updates
					' nothing and raises no error.
					cmdCommand.ExecuteNonQuery()

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' A rejected column name from the SET list, for example "@Nonexistent", surfaces here
			' as the server's error inside the wrapped exception.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Sets Name for one ID on the caller's open connection. Like the Insert overload on a shared
	''' connection, it fails while that connection has a pending local transaction.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, intID As Int32, strName As String)

		Try

			' The same statement as the self-connecting Name update; only the source of the
			' connection differs.
			Const c_strSQL As String = _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET [Name] = @Name " & _
				"WHERE [ID] = @ID"

			' The command borrows scConnection and is disposed at the end of the block, while the
			' connection stays open for the caller's next call.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

				If (strName Is Nothing) Then
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				End If

				' The returned row count is discarded, so an ID with no row goes unnoticed here
				' just as in the self-connecting overload.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Updates the columns named by the parameters on the caller's open connection. At least one
	''' parameter is needed, and the parameter objects must be fresh.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, intID As Int32, ParamArray aspParams As SqlClient.SqlParameter())

		Try

			Dim strSQL As String
			' Collects the SET fragments. TrimStart removes every leading '@', so "@@Name" also
			' becomes "[Name] = @@Name".
			Dim alsColumns As New List(Of String)

			For Each spParam As SqlClient.SqlParameter In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
					' "@Name" becomes "[Name] = @Name"; the SET list joins these with commas.
					alsColumns.Add(String.Concat("[", spParam.ParameterName.TrimStart("@"c), "] = ", spParam.ParameterName))
				End If
			Next

			' With two parameters "@Name" and "@Other", the SET list reads "[Name] = @Name,
			' [Other] = @Other"; columns not named keep their current values, and a name with no
			' matching column makes the server reject the statement.
			strSQL = String.Concat( _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET ", String.Join(", ", alsColumns.ToArray), " " & _
				"WHERE [ID] = @ID")

			' The connection is the caller's and must already be open; it is neither opened nor
			' closed here.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID
				' @ID is added before the caller's parameters, but SqlClient binds text-command
				' parameters by name, so the order in the collection does not matter.
				cmdCommand.Parameters.AddRange(aspParams)

				' A pending local transaction on scConnection makes this call throw; the overload
				' that takes stTransaction is used in that case.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Sets Name for one ID inside the caller's transaction, which must belong to scConnection.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, intID As Int32, strName As String)

		Try

			' The same statement as the other Name updates; here it runs inside the caller's
			' transaction.
			Const c_strSQL As String = _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET [Name] = @Name " & _
				"WHERE [ID] = @ID"

			' Rows changed through this command stay locked by the transaction until the caller
			' commits or rolls back, so other connections touching them may have to wait.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID

				If (strName Is Nothing) Then
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				End If

				' The change becomes permanent only when the caller commits stTransaction.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, intID As Int32, ParamArray aspParams As SqlClient.SqlParameter())

		Try

			Dim strSQL As String
			' One fragment per parameter, built the same way as in the connection-only overload.
			Dim strColumns As New List(Of String)

			' Every name is checked before any command exists, so a bad name fails without sending
			' anything through the transaction.
			For Each spParam As SqlClient.SqlParameter In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
					strColumns.Add(String.Concat("[", spParam.ParameterName.TrimStart("@"c), "] = ", spParam.ParameterName))
				End If
			Next

			' Example: "@Name" with intID 7 gives "UPDATE [InterfaceMappingTypes] SET [Name] =
			' @Name WHERE [ID] = @ID", with 7 bound to @ID.
			strSQL = String.Concat( _
				"UPDATE [InterfaceMappingTypes] " & _
				"SET ", String.Join(", ", strColumns.ToArray), " " & _
				"WHERE [ID] = @ID")

			' The command joins stTransaction, which must belong to scConnection; otherwise
			' execution throws.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.Add("@ID", SqlDbType.Int).Value = intID
				' The same fresh-instance rule applies to these parameter objects as in the other
				' overloads.
				cmdCommand.Parameters.AddRange(aspParams)

				' The update becomes permanent only after the caller commits; the affected-row
				' count is not read.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Update: Error updating record in table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

#End Region

#Region " Select Methods "

    ''' <summary>
    ''' Returns one row of the whole table. With no filter and no ORDER BY, the first row is
    ''' whichever one the server returns first, so the choice is not stable between calls. Returns
    ''' Nothing when the table is empty.
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrInterfaceMappingTypes

        ' Starts as Nothing and stays so when the table is empty, which is how callers detect that
        ' no row was found.
        Dim drRow As clsDrInterfaceMappingTypes = Nothing

        Try

            ' The select list names ID and Name explicitly; Fill maps them onto the typed columns
            ' of the same names.
            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    ' Only a select command is set on the adapter, so it reads rows and is never
                    ' used to write changes back.
                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        ' Every row of the result is read into this typed table, even though at
                        ' most one row is handed back.
                        Using dtTable As New clsDtInterfaceMappingTypes

                            adpAdapter.Fill(dtTable)

                            ' Rows.Count is checked first because Rows(0) on an empty table
                            ' throws.
                            If (dtTable.Rows.Count > 0) Then
                                ' Only the first row is returned, and any further rows are
                                ' dropped. Nothing comes back when no row was read.
                                drRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                            End If

                        End Using

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

        ' The success path and the empty-table path share this exit; an exception never reaches
        ' it.
        Return drRow

    End Function

    ''' <summary>
    ''' Returns the first row that matches all equality filters, or Nothing. Without an ORDER BY,
    ''' the server decides which matching row comes first.
    ''' </summary>
    Friend Shared Function GetDataRow(ParamArray aspParams As SqlClient.SqlParameter()) As clsDrInterfaceMappingTypes

        Dim drRow As clsDrInterfaceMappingTypes = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            ' Collects one equality condition per filter parameter.
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Each filter must be named after a real column; "@Name" filters on [Name]. A name
            ' such as "@Nonexistent" passes this check and is rejected only by the server.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    ' Trim removes '@' from both ends, unlike TrimStart in the Update overloads,
                    ' so "@Name@" would yield "[Name] = @Name@".
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                ' Filters are combined with AND. For example, "@ID" and "@Name" give "WHERE [ID] =
                ' @ID AND [Name] = @Name". With no parameters, no WHERE clause is added and every
                ' row is read.
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' The same SqlParameter objects appear in the WHERE text and in the command,
                    ' matched by name, so each name should occur once; a repeated name gives a
                    ' repeated condition and two parameters of that name.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        Using dtTable As New clsDtInterfaceMappingTypes

                            adpAdapter.Fill(dtTable)

                            If (dtTable.Rows.Count > 0) Then
                                ' Only the first matching row is returned, even when several rows
                                ' pass every filter.
                                drRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                            End If

                        End Using

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

        Return drRow

    End Function

	''' <summary>
	''' Returns the first row that matches the filters, using LIKE for string values and "=" for all
	''' others. Nothing when no row matches.
	''' </summary>
	Friend Shared Function GetDataRowLike(ParamArray aspParams As SqlClient.SqlParameter()) As clsDrInterfaceMappingTypes

		Dim drRow As clsDrInterfaceMappingTypes = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			' Collects one condition per parameter, LIKE or "=" depending on the value's runtime
			' type.
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' The choice rests on the runtime type of Value, not on the parameter's
                    ' SqlDbType, so an NVarChar parameter holding DBNull still gets "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        ' String values are compared with LIKE, so the caller supplies any
                        ' wildcards. For example, "@Name" with "Tax%" gives "[Name] LIKE @Name"
                        ' and matches names that start with "Tax". Without a wildcard, the test
                        ' acts as equality.
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        ' Any value that is not a String, including DBNull and Nothing, uses "=".
                        ' A DBNull value then matches no rows, because NULL = NULL is not true
                        ' under the default ANSI_NULLS setting.
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			' The conditions join with AND; "@Name" = "Tax%" and "@ID" = 5 give "WHERE [Name] LIKE
			' @Name AND [ID] = @ID".
			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' The parameter objects join this command's collection, so they must not
					' already belong to another command.
					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						Using dtTable As New clsDtInterfaceMappingTypes

							adpAdapter.Fill(dtTable)

							If (dtTable.Rows.Count > 0) Then
								' Only the first matching row comes back; with a wildcard pattern,
								' which match that is depends on the server.
								drRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
							End If

						End Using

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The message carries the GetDataRow prefix, the same text the equality overloads use.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

		Return drRow

	End Function

    ''' <summary>
    ''' Returns the row with this ID, or Nothing when no row has it.
    ''' </summary>
    Friend Shared Function GetDataRow(intID As Int32) As clsDrInterfaceMappingTypes

        Dim drRow As clsDrInterfaceMappingTypes = Nothing

        Try

            ' The filter runs on the server, so only rows with this ID are transferred; if the
            ' table holds several rows with this ID, all are read and only the first is returned.
            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    ' AddWithValue infers the Int type from the Int32 argument.
                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        Using dtTable As New clsDtInterfaceMappingTypes

                            adpAdapter.Fill(dtTable)

                            If (dtTable.Rows.Count > 0) Then
                                ' Rows(0) is the first row with this ID; Nothing is returned when
                                ' the ID does not exist.
                                drRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                            End If

                        End Using

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

        Return drRow

    End Function

    ''' <summary>
    ''' Reads the whole table into a new typed table on a connection of its own.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtInterfaceMappingTypes

        ' Assigning to the function name sets the return value. It starts as Nothing, but every
        ' failure throws, so a caller never receives Nothing from a completed call.
        GetDataTable = Nothing

        Try

            ' No WHERE and no ORDER BY, so every row is read in whatever order the server returns
            ' them.
            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        ' The table is created inside the adapter block but outlives it, because
                        ' it is the return value and is not wrapped in a Using.
                        GetDataTable = New clsDtInterfaceMappingTypes

                        ' When no row matches, Fill leaves the table empty. Callers get an empty
                        ' table, never Nothing, because any failure throws instead.
                        adpAdapter.Fill(GetDataTable)

                    End Using

                End Using

                ' Reached only on success; an exception leaves disposal to the Using.
                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table ordered by strOrderBy, which is appended as SQL text.
    ''' </summary>
    Friend Shared Function GetDataTableSort(strOrderBy As String) As clsDtInterfaceMappingTypes

        ' Starts as Nothing; any failure throws, so a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy is appended as SQL text, not bound as a parameter, so it must be a
            ' complete ORDER BY list over the selected columns. For example, "[Name] DESC, [ID]"
            ' gives "... ORDER BY [Name] DESC, [ID]". An empty string leaves "ORDER BY " with
            ' nothing after it, and the server rejects the statement.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataTableSort = New clsDtInterfaceMappingTypes

                        ' The rows arrive in the server's ORDER BY order and Fill appends them in
                        ' that order, so Rows(0) is the first row under the sort.
                        adpAdapter.Fill(GetDataTableSort)

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            ' Failures report under the GetDataTable prefix, the same as the unsorted overloads.
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads all rows that match every equality filter. With no parameters, all rows are read.
    ''' </summary>
    Friend Shared Function GetDataTable( _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; it is replaced by a new table just before Fill.
        GetDataTable = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            ' Collects one equality condition per filter parameter.
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' With no parameters this loop adds nothing, the WHERE clause is skipped, and the
            ' whole table is read, the same result as GetDataTable().
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            ' Conditions combine with AND only, so these parameters cannot express an OR between
            ' two filters.
            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' Each parameter is bound under the same name that appears in the WHERE text.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataTable = New clsDtInterfaceMappingTypes

                        ' Fill returns the number of rows added; the count is not used here, and
                        ' callers read Rows.Count or Count instead.
                        adpAdapter.Fill(GetDataTable)

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Equality filters plus ordering. strOrderBy comes first because the ParamArray must be the
    ''' last parameter.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a new table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            ' Collects the equality conditions, which come before the ORDER BY text.
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    ' "@ID" with value 3 gives "[ID] = @ID"; the WHERE clause then holds only rows
                    ' with ID 3.
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY is added after the WHERE clause. Example: "... WHERE [ID] = @ID ORDER BY
            ' [Name]".
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' Filter values are bound as parameters; only strOrderBy is pasted into the
                    ' SQL text.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataTableSort = New clsDtInterfaceMappingTypes

                        ' Rows are appended in the sorted order the server returns.
                        adpAdapter.Fill(GetDataTableSort)

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Reads all rows that match the filters, using LIKE for string values and "=" for all others.
	''' </summary>
	Friend Shared Function GetDataTableLike(ParamArray aspParams As SqlClient.SqlParameter()) As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			' Collects one condition per parameter, LIKE for string values and "=" for others.
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' An empty string value still takes the LIKE branch, and LIKE with an empty
                    ' pattern is not a wildcard, so it does not match every row.
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			' With no parameters, no WHERE clause is added and every row is read.
			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' The bound values carry any wildcards themselves; no '%' is added here.
					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						GetDataTableLike = New clsDtInterfaceMappingTypes

						' Every matching row is added, not only the first.
						adpAdapter.Fill(GetDataTableLike)

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' Failures report under the GetDataTable prefix, like the other table methods.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' LIKE filters for string values, "=" for other values, then ordering by strOrderBy.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
		strOrderBy As String, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' A value of "%" makes that condition match every non-NULL value of the
                    ' column; rows with NULL in it are still left out.
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			' The WHERE clause is added only when at least one condition exists, so ORDER BY can
			' directly follow the FROM clause.
			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Example: "@Name" with "A%" and strOrderBy "[Name]" give "... WHERE [Name] LIKE @Name
			' ORDER BY [Name]".
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' The parameters are bound by name after the text is complete.
					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						GetDataTableLikeSort = New clsDtInterfaceMappingTypes

						' Rows are appended in the sorted order the server returns.
						adpAdapter.Fill(GetDataTableLikeSort)

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Reads the rows with this ID into a typed table. The table is empty when no row has the ID.
    ''' </summary>
    Friend Shared Function GetDataTable(intID As Int32) As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table, empty when the ID is not
        ' found.
        GetDataTable = Nothing

        Try

            ' The same query as GetDataRow(intID); this overload keeps every row with the ID
            ' instead of only the first.
            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    ' The parameter type is inferred as Int from the Int32 argument.
                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataTable = New clsDtInterfaceMappingTypes

                        ' Rows(0) holds the first row with this ID when one exists.
                        adpAdapter.Fill(GetDataTable)

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Filters on one ID, so the sort only orders rows that share that ID.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        intID As Int32) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' The WHERE clause is fixed text and ORDER BY follows it after a space; strOrderBy
            ' "[Name]" gives "... WHERE [ID] = @ID ORDER BY [Name]".
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' The ID is the only bound value; strOrderBy is part of the SQL text.
                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataTableSort = New clsDtInterfaceMappingTypes

                        ' Rows are appended in the server's sorted order.
                        adpAdapter.Fill(GetDataTableSort)

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table.
    ''' </summary>
    Friend Shared Function GetDataSet() As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        ' The data set is created fresh for each call, so Fill never merges into
                        ' rows from an earlier call.
                        GetDataSet = New clsDsInterfaceMappingTypes

                        ' Rows go into the data set's table named "InterfaceMappingTypes". Fill
                        ' adds a table of that name if the data set does not already hold one.
                        adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                    End Using

                End Using

                ' Reached only on success; disposal covers the failure path.
                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table, ordered by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataSetSort(strOrderBy As String) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy is appended as SQL text, just as in GetDataTableSort; an empty value
            ' leaves "ORDER BY " with nothing after it.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataSetSort = New clsDsInterfaceMappingTypes

                        ' Rows land in the table named "InterfaceMappingTypes", as in GetDataSet,
                        ' so the sorted and unsorted results have the same shape.
                        adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the rows that match every equality filter.
    ''' </summary>
    Friend Shared Function GetDataSet( _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Each parameter name, minus its '@', becomes a column name in the WHERE clause.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            ' No filters means no WHERE clause, so the data set then holds the whole table.
            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' The parameter objects join this command's collection and cannot be reused on
                    ' another command afterwards.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataSet = New clsDsInterfaceMappingTypes

                        ' The matching rows go into the data set's "InterfaceMappingTypes" table.
                        adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with rows that match the equality filters, ordered by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Filters are turned into equality conditions before the ORDER BY text is added.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY is appended whether or not a WHERE clause was added; with no filters, the
            ' text is "SELECT ... FROM [InterfaceMappingTypes] ORDER BY " followed by strOrderBy.
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' Filter values are bound by name; strOrderBy is not a parameter.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataSetSort = New clsDsInterfaceMappingTypes

                        ' Rows are appended in the sorted order into the "InterfaceMappingTypes"
                        ' table.
                        adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Fills a new data set with rows matched by LIKE for string values and by "=" for other
	''' values.
	''' </summary>
	Friend Shared Function GetDataSetLike(ParamArray aspParams As SqlClient.SqlParameter()) As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' String values get LIKE, any other value "=", decided per parameter.
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			' The conditions join with AND, so a row must pass every pattern and equality test.
			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' The bound string values carry their own wildcards.
					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						GetDataSetLike = New clsDsInterfaceMappingTypes

						' All matching rows are added to the "InterfaceMappingTypes" table.
						adpAdapter.Fill(GetDataSetLike, "InterfaceMappingTypes")

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' Fills a new data set with rows matched by LIKE for string values, ordered by strOrderBy.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
		strOrderBy As String, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' "@Name" holding "B%" yields "[Name] LIKE @Name"; "@ID" holding 4 yields
                    ' "[ID] = @ID".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' ORDER BY follows the optional WHERE clause after a space.
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						GetDataSetLikeSort = New clsDsInterfaceMappingTypes

						' Rows are appended in sorted order into the "InterfaceMappingTypes"
						' table.
						adpAdapter.Fill(GetDataSetLikeSort, "InterfaceMappingTypes")

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Fills a new data set with the rows for one ID. The table inside stays empty when no row has
    ''' it.
    ''' </summary>
    Friend Shared Function GetDataSet(intID As Int32) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            ' The same query as GetDataTable(intID), filled into a data set instead of a bare
            ' table.
            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    ' The parameter type is inferred as Int from the Int32 argument.
                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataSet = New clsDsInterfaceMappingTypes

                        ' When no row has the ID, the data set is still returned, with no rows in
                        ' its "InterfaceMappingTypes" table.
                        adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the rows for one ID, ordered by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        intID As Int32) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String

            ' Example: strOrderBy "[Name] DESC" gives "... WHERE [ID] = @ID ORDER BY [Name] DESC".
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY ", strOrderBy)

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetDataSetSort = New clsDsInterfaceMappingTypes

                        ' Rows are appended in sorted order into the "InterfaceMappingTypes"
                        ' table.
                        adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result type as GetDataSet(intID).
    ''' </summary>
    Friend Shared Function GetRecord(intID As Int32) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

                    cmdCommand.Parameters.AddWithValue("@ID", intID)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetRecord = New clsDsInterfaceMappingTypes

                        ' The result is the same data set that GetDataSet(intID) would return for
                        ' this ID.
                        adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            ' The GetRecord prefix is what tells a wrapped error from this method apart from one
            ' raised by GetDataSet(intID).
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result type as GetDataSet with equality filters.
    ''' </summary>
    Friend Shared Function GetRecord( _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Equality conditions only; string values are not turned into LIKE here.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

                conConnection.Open()

                Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

                    ' The parameters are bound by the names used in the WHERE text.
                    cmdCommand.Parameters.AddRange(aspParams)

                    Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                        GetRecord = New clsDsInterfaceMappingTypes

                        ' Matching rows fill the "InterfaceMappingTypes" table of the new data
                        ' set.
                        adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                    End Using

                End Using

                conConnection.Close()

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Uses the same query and result type as GetDataSetLike.
	''' </summary>
	Friend Shared Function GetRecordLike(ParamArray aspParams As SqlClient.SqlParameter()) As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetRecordLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' String values are compared with LIKE, and all other values with "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(strSQL, conConnection)

					' The caller's string values supply any wildcards.
					cmdCommand.Parameters.AddRange(aspParams)

					Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

						GetRecordLike = New clsDsInterfaceMappingTypes

						adpAdapter.Fill(GetRecordLike, "InterfaceMappingTypes")

					End Using

				End Using

				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' Failures report under the GetRecord prefix, like the equality form.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

#End Region

#Region " Select Methods "

    ''' <summary>
    ''' Returns the first row of the whole table, read on the caller's connection, or Nothing when
    ''' the table is empty. As in GetDataRow(), which row comes first is up to the server.
    ''' </summary>
    Friend Shared Function GetDataRow(scConnection As SqlClient.SqlConnection) As clsDrInterfaceMappingTypes

        ' Stays Nothing when the table has no rows.
        GetDataRow = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Fill opens a closed connection itself and closes it again afterwards. A connection
            ' that is already open is used and left open. The connection is never disposed here.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        ' A pending local transaction on scConnection makes Fill throw here,
                        ' because the command carries no transaction; the overload that takes
                        ' stTransaction is used then.
                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            ' The returned row still belongs to dtTable, so its Table property
                            ' keeps pointing to that table after the Using ends.
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Returns the first row that matches the equality filters, read on the caller's connection.
    ''' The rules about an open or closed connection are the same as in GetDataRow(scConnection).
    ''' </summary>
    Friend Shared Function GetDataRow( _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDrInterfaceMappingTypes

        ' Stays Nothing when no row matches every filter.
        GetDataRow = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Names are checked before the command is built, so a bad name fails before the
            ' connection is touched.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' If scConnection is Nothing, the command has no connection and Fill throws; the error
            ' comes back wrapped.
            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            ' Only the first matching row is returned.
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Returns the first row matched by LIKE for string values and "=" for others, on the caller's
	''' connection.
	''' </summary>
	Friend Shared Function GetDataRowLike( _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDrInterfaceMappingTypes

		' Stays Nothing when no row matches.
		GetDataRowLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' The runtime type of each Value chooses LIKE or "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Runs on the caller's connection without a transaction, under the same open-or-closed
			' rules as GetDataRow(scConnection).
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					Using dtTable As New clsDtInterfaceMappingTypes

						adpAdapter.Fill(dtTable)

						If (dtTable.Rows.Count > 0) Then
							' Only the first row the server returns is kept.
							GetDataRowLike = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
						End If

					End Using

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The message carries the GetDataRow prefix, the same text the equality overloads use.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Returns the row with this ID, read on the caller's connection, or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(scConnection As SqlClient.SqlConnection, intID As Int32) As clsDrInterfaceMappingTypes

        ' Stays Nothing when no row has the ID.
        GetDataRow = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                ' The parameter type is inferred as Int from the Int32 argument.
                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            ' Rows(0) is the first row with this ID.
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table on the caller's connection. This fails while that connection has a
    ''' pending local transaction.
    ''' </summary>
    Friend Shared Function GetDataTable(scConnection As SqlClient.SqlConnection) As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTable = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' A closed connection is opened by Fill and closed again afterwards, so the
                    ' caller finds it in the state it passed in.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table ordered by strOrderBy, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy comes first in every Sort overload, ahead of the connection and any
            ' transaction.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in the server's sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the rows that match every equality filter, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable( _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTable = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' With no parameters, the whole table is read on the caller's connection.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                ' The parameter objects join this command and cannot be added to another command
                ' afterwards.
                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' Every matching row is added, in the order the server returns them.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Equality filters and ordering, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Equality conditions are built first and joined with AND.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY is appended after the optional WHERE clause.
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' LIKE filters for string values, on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' A String value gets LIKE; DBNull, numbers and every other type get "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				' The bound string values carry their own wildcards.
				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataTableLike = New clsDtInterfaceMappingTypes

					' All matching rows are added.
					adpAdapter.Fill(GetDataTableLike)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' LIKE filters for string values plus ordering, on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
		strOrderBy As String, _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' Example: "@Name" with "%x" matches names ending in "x".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' ORDER BY follows the LIKE and equality conditions.
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataTableLikeSort = New clsDtInterfaceMappingTypes

					' Rows are appended in sorted order.
					adpAdapter.Fill(GetDataTableLikeSort)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Reads the rows for one ID, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable(scConnection As SqlClient.SqlConnection, intID As Int32) As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table, empty when the ID is
        ' missing.
        GetDataTable = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                ' The ID is the only bound value.
                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' Every row with this ID is added, not only the first.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the rows for one ID ordered by strOrderBy, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        intID As Int32) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy orders only rows that share the one ID, for example "[Name]".
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet(scConnection As SqlClient.SqlConnection) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Runs on the caller's connection without a transaction.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' Rows go into the data set's "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table, ordered, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy is appended as SQL text directly after "ORDER BY ".
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSetSort = New clsDsInterfaceMappingTypes

                    ' Rows are appended in sorted order into "InterfaceMappingTypes".
                    adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with rows that match the equality filters, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet( _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Each name minus its '@' becomes a column in the WHERE clause.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                ' Values are bound by name.
                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' Matching rows go into the "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with rows that match the equality filters, ordered, on the caller's
    ''' connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY is appended whether or not any filter was given.
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSetSort = New clsDsInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Fills a new data set using LIKE filters for string values, on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' String values get LIKE; other values get "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataSetLike = New clsDsInterfaceMappingTypes

					' All matching rows go into the "InterfaceMappingTypes" table.
					adpAdapter.Fill(GetDataSetLike, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' Fills a new data set using LIKE filters plus ordering, on the caller's connection.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
		strOrderBy As String, _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' ORDER BY follows the optional WHERE clause after a space.
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataSetLikeSort = New clsDsInterfaceMappingTypes

					' Rows are appended in sorted order.
					adpAdapter.Fill(GetDataSetLikeSort, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Fills a new data set with the rows for one ID, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet(scConnection As SqlClient.SqlConnection, intID As Int32) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                ' The parameter type is inferred as Int from the Int32 argument.
                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' When the ID is missing, the returned data set's table holds no rows.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the rows for one ID, ordered, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        intID As Int32) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy orders only the rows with this ID.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSetSort = New clsDsInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result as GetDataSet(scConnection, intID).
    ''' </summary>
    Friend Shared Function GetRecord(scConnection As SqlClient.SqlConnection, intID As Int32) As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetRecord = New clsDsInterfaceMappingTypes

                    ' Gives the same result as GetDataSet(scConnection, intID); only the error
                    ' prefix differs.
                    adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result as GetDataSet(scConnection, params).
    ''' </summary>
    Friend Shared Function GetRecord( _
        scConnection As SqlClient.SqlConnection, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                ' The parameter objects must be fresh, as in the other filter overloads.
                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetRecord = New clsDsInterfaceMappingTypes

                    ' Matching rows go into the "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Uses the same query and result as GetDataSetLike(scConnection, params).
	''' </summary>
	Friend Shared Function GetRecordLike( _
		scConnection As SqlClient.SqlConnection, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetRecordLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' The runtime type of Value picks LIKE or "=" for each parameter.
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetRecordLike = New clsDsInterfaceMappingTypes

					' All matching rows are added.
					adpAdapter.Fill(GetRecordLike, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

#End Region

#Region " Select Methods "

    ''' <summary>
    ''' Returns the first row of the whole table, read inside the caller's transaction. It therefore
    ''' sees that transaction's own uncommitted changes.
    ''' </summary>
    Friend Shared Function GetDataRow( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction) _
            As clsDrInterfaceMappingTypes

        ' Stays Nothing when the table has no rows.
        GetDataRow = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' scConnection is open whenever stTransaction is active on it, so Fill uses it as is
            ' and leaves it open.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        ' Reads inside the transaction, so rows this transaction has inserted,
                        ' changed or deleted but not committed are seen in their current state.
                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            ' The returned row still belongs to dtTable after the Using ends.
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Returns the first row that matches the equality filters, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataRow( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDrInterfaceMappingTypes

        ' Stays Nothing when no row matches.
        GetDataRow = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Names are checked before any command is sent through the transaction.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' The command joins stTransaction; a transaction from another connection makes
            ' execution throw.
            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        ' Reads inside the transaction and therefore sees its own uncommitted
                        ' changes.
                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Returns the first row matched by LIKE for string values, inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataRowLike( _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDrInterfaceMappingTypes

		' Stays Nothing when no row matches.
		GetDataRowLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' String values get LIKE; DBNull and non-string values get "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Runs inside stTransaction on scConnection.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					Using dtTable As New clsDtInterfaceMappingTypes

						' Only the first returned row is kept.
						adpAdapter.Fill(dtTable)

						If (dtTable.Rows.Count > 0) Then
							GetDataRowLike = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
						End If

					End Using

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' The message carries the GetDataRow prefix, the same as the other single-row reads.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Returns the row with this ID inside the caller's transaction, or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        intID As Int32) _
            As clsDrInterfaceMappingTypes

        ' Stays Nothing when no row has the ID.
        GetDataRow = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            ' The read joins stTransaction, so a row this transaction inserted is found before it
            ' is committed.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    Using dtTable As New clsDtInterfaceMappingTypes

                        ' All rows with this ID are read; only Rows(0) is returned.
                        adpAdapter.Fill(dtTable)

                        If (dtTable.Rows.Count > 0) Then
                            GetDataRow = CType(dtTable.Rows(0), clsDrInterfaceMappingTypes)
                        End If

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataRow: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table inside the caller's transaction, which must belong to scConnection.
    ''' </summary>
    Friend Shared Function GetDataTable( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTable = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' The command joins stTransaction, so the read sees this transaction's uncommitted
            ' changes.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' Every row of the table is added.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table ordered by strOrderBy, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy is pasted after "ORDER BY ", as in the other Sort overloads.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the rows that match every equality filter, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataTable( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTable = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' With no parameters, the whole table is read inside the transaction.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' The command joins stTransaction on scConnection.
            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' Every matching row is added.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Equality filters and ordering, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY follows the optional WHERE clause.
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' LIKE filters for string values, inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' The runtime type of Value picks LIKE or "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Runs inside stTransaction.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataTableLike = New clsDtInterfaceMappingTypes

					' All matching rows are added.
					adpAdapter.Fill(GetDataTableLike)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' LIKE filters for string values plus ordering, inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
		strOrderBy As String, _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDtInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a table.
		GetDataTableLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Example: "@Name" with "C%" and "[ID]" give "... WHERE [Name] LIKE @Name ORDER BY
			' [ID]".
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataTableLikeSort = New clsDtInterfaceMappingTypes

					' Rows are appended in sorted order.
					adpAdapter.Fill(GetDataTableLikeSort)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Reads the rows for one ID, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataTable( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        intID As Int32) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTable = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            ' The read joins stTransaction and sees its uncommitted rows.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTable = New clsDtInterfaceMappingTypes

                    ' Every row with this ID is added.
                    adpAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Reads the rows for one ID ordered by strOrderBy, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        intID As Int32) _
            As clsDtInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a table.
        GetDataTableSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy orders only the rows with this ID.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataTableSort = New clsDtInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataTable: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSet( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Runs inside stTransaction on scConnection.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' Rows go into the data set's "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with the whole table, ordered, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String

            ' strOrderBy is appended as SQL text.
            strSQL = String.Concat( _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSetSort = New clsDsInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with rows that match the equality filters, inside the caller's
    ''' transaction.
    ''' </summary>
    Friend Shared Function GetDataSet( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Each name minus its '@' becomes a column in the WHERE clause.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' The command joins stTransaction.
            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' Matching rows go into the "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Fills a new data set with equality-filtered rows, ordered, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSetSort( _
        strOrderBy As String, _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSetSort = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            ' ORDER BY is appended whether or not any filter was given.
            strSQL = String.Concat( _
                strSQL, " " & _
                "ORDER BY ", strOrderBy)

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSetSort = New clsDsInterfaceMappingTypes

                    ' Rows are appended in sorted order.
                    adpAdapter.Fill(GetDataSetSort, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Fills a new data set using LIKE filters for string values, inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' String values get LIKE; other values get "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Runs inside stTransaction.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataSetLike = New clsDsInterfaceMappingTypes

					' All matching rows are added.
					adpAdapter.Fill(GetDataSetLike, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

	''' <summary>
	''' Fills a new data set using LIKE filters plus ordering, inside the caller's transaction.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
		strOrderBy As String, _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetDataSetLikeSort = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' ORDER BY follows the optional WHERE clause.
			strSQL = String.Concat( _
				strSQL, " " & _
				"ORDER BY ", strOrderBy)

			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetDataSetLikeSort = New clsDsInterfaceMappingTypes

					' Rows are appended in sorted order.
					adpAdapter.Fill(GetDataSetLikeSort, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

    ''' <summary>
    ''' Fills a new data set with the rows for one ID, inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSet( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        intID As Int32) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetDataSet = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            ' The read joins stTransaction.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetDataSet = New clsDsInterfaceMappingTypes

                    ' When the ID is missing, the data set's table holds no rows.
                    adpAdapter.Fill(GetDataSet, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetDataSet: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result as GetDataSet(scConnection, stTransaction, intID).
    ''' </summary>
    Friend Shared Function GetRecord( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        intID As Int32) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Const c_strSQL As String = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes] " & _
                "WHERE [ID] = @ID"

            ' The read joins stTransaction, so a row inserted by it is found before commit.
            Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

                cmdCommand.Parameters.AddWithValue("@ID", intID)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetRecord = New clsDsInterfaceMappingTypes

                    ' Gives the same result as GetDataSet with the same arguments; only the error
                    ' prefix differs.
                    adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            ' The GetRecord prefix tells these errors apart from the GetDataSet ones.
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

    ''' <summary>
    ''' Uses the same query and result as GetDataSet(scConnection, stTransaction, params).
    ''' </summary>
    Friend Shared Function GetRecord( _
        scConnection As SqlClient.SqlConnection, _
        stTransaction As SqlClient.SqlTransaction, _
        ParamArray aspParams As SqlClient.SqlParameter()) _
            As clsDsInterfaceMappingTypes

        ' Starts as Nothing; a completed call always returns a data set.
        GetRecord = Nothing

        Try

            Dim strSQL As String
            Dim spParam As SqlClient.SqlParameter
            Dim strColumns As New List(Of String)

            strSQL = _
                "SELECT [ID], [Name] " & _
                "FROM [InterfaceMappingTypes]"

            ' Equality conditions only; string values do not get LIKE here.
            For Each spParam In aspParams
                If Not (spParam.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
                Else
                    strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                End If
            Next

            If (strColumns.Count > 0) Then
                strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
            End If

            Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                ' The parameter objects must be fresh, as in the other filter overloads.
                cmdCommand.Parameters.AddRange(aspParams)

                Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

                    GetRecord = New clsDsInterfaceMappingTypes

                    ' Matching rows go into the "InterfaceMappingTypes" table.
                    adpAdapter.Fill(GetRecord, "InterfaceMappingTypes")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw

        Catch ex As Exception
            Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

        End Try

    End Function

	''' <summary>
	''' Uses the same query and result as GetDataSetLike(scConnection, stTransaction, params).
	''' </summary>
	Friend Shared Function GetRecordLike( _
		scConnection As SqlClient.SqlConnection, _
		stTransaction As SqlClient.SqlTransaction, _
		ParamArray aspParams As SqlClient.SqlParameter()) _
			As clsDsInterfaceMappingTypes

		' Starts as Nothing; a completed call always returns a data set.
		GetRecordLike = Nothing

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim strColumns As New List(Of String)

			strSQL = _
				"SELECT [ID], [Name] " & _
				"FROM [InterfaceMappingTypes]"

			For Each spParam In aspParams
				If Not (spParam.ParameterName.StartsWith("@")) Then
					Throw New ApplicationException(String.Concat("Parameter name missing leading '@'. Parameter: ", spParam.ParameterName))
				Else
                    ' The runtime type of Value picks LIKE or "=".
                    If (TypeOf (spParam.Value) Is String) Then
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] LIKE ", spParam.ParameterName))
                    Else
                        strColumns.Add(String.Concat("[", spParam.ParameterName.Trim("@"c), "] = ", spParam.ParameterName))
                    End If
                End If
			Next

			If (strColumns.Count > 0) Then
				strSQL = String.Concat(strSQL, " WHERE ", Join(strColumns.ToArray, " AND "))
			End If

			' Runs inside stTransaction on scConnection.
			Using cmdCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddRange(aspParams)

				Using adpAdapter As New SqlClient.SqlDataAdapter(cmdCommand)

					GetRecordLike = New clsDsInterfaceMappingTypes

					' All matching rows are added.
					adpAdapter.Fill(GetRecordLike, "InterfaceMappingTypes")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' Failures report under the GetRecord prefix.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.GetRecord: Error retrieving data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Function

#End Region

#Region " Delete Methods "

	''' <summary>
	''' Deletes the row with this ID on a connection of its own. A missing ID deletes nothing and
	''' raises no error.
	''' </summary>
	Friend Shared Sub Delete(intID As Int32)

		Try

			' Every row whose ID equals @ID is removed; if several rows share the ID, all of them
			' are deleted.
			Const c_strSQL As String = _
				"DELETE " & _
				"FROM [InterfaceMappingTypes] " & _
				"WHERE [ID] = @ID"

			' A connection of its own means the delete commits on its own, apart from any other
			' work.
			Using conConnection As New SqlClient.SqlConnection(mdlDeclaration.g_strConnectionString)

				conConnection.Open()

				Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, conConnection)

					' AddWithValue types the parameter from the Int32 argument, the same Int type
					' that Insert and Update set explicitly.
					cmdCommand.Parameters.AddWithValue("@ID", intID)

					' The affected-row count is not checked.
					cmdCommand.ExecuteNonQuery()

				End Using

				' Reached only on success; disposal covers the failure path.
				conConnection.Close()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' A delete refused by the server, for example through a reference from another table,
			' arrives as the inner exception.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Delete: Error deleting data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Deletes on the caller's open connection. This fails while that connection has a pending
	''' local transaction.
	''' </summary>
	Friend Shared Sub Delete(scConnection As SqlClient.SqlConnection, intID As Int32)

		Try

			Const c_strSQL As String = _
				"DELETE " & _
				"FROM [InterfaceMappingTypes] " & _
				"WHERE [ID] = @ID"

			' No transaction is attached, so this code path leaves nothing the caller could roll
			' back.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection)

				cmdCommand.Parameters.AddWithValue("@ID", intID)

				' The affected-row count is not read, so a missing ID goes unnoticed.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Delete: Error deleting data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

	''' <summary>
	''' Deletes inside the caller's transaction. The row is removed for good only when the caller
	''' commits.
	''' </summary>
	Friend Shared Sub Delete(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, intID As Int32)

		Try

			Const c_strSQL As String = _
				"DELETE " & _
				"FROM [InterfaceMappingTypes] " & _
				"WHERE [ID] = @ID"

			' The command joins stTransaction, which must belong to scConnection.
			Using cmdCommand As New SqlClient.SqlCommand(c_strSQL, scConnection, stTransaction)

				cmdCommand.Parameters.AddWithValue("@ID", intID)

				' The affected-row count is not read; a missing ID deletes nothing.
				cmdCommand.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' No Rollback is issued here; the caller decides what to do with the transaction.
			Throw New ApplicationException(String.Concat("clsDbInterfaceMappingTypes.Delete: Error deleting data from table ""InterfaceMappingTypes"": ", ex.Message), ex)

		End Try

	End Sub

#End Region

#Region " clsDtInterfaceMappingTypes "

	''' <summary>
	''' Typed table for InterfaceMappingTypes, with an ID column that cannot be null and a Name
	''' column that can. Every query in this class fills an instance of it, either directly or
	''' through the data set types.
	''' </summary>
	Friend Class clsDtInterfaceMappingTypes
		Inherits TypedTableBase(Of clsDrInterfaceMappingTypes)

#Region " Private Member Variables "

		''' <summary>
		''' Cached ID column, set by InitClass when the table is built and by InitVars after cloning
		''' or deserializing; the typed row reads through it.
		''' </summary>
		Private m_dcID As DataColumn
		''' <summary>
		''' Cached Name column, kept in step with m_dcID by the same two methods.
		''' </summary>
		Private m_dcName As DataColumn

#End Region

#Region " Construction "

		Public Sub New()
			MyBase.New()
			' The same name the data set methods of the outer class pass to Fill.
			Me.TableName = "InterfaceMappingTypes"
			' The columns are built between BeginInit and EndInit, so the table finishes
			' initializing only after both columns exist.
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub

		''' <summary>
		''' Copies only the table-level settings of an existing table. Neither InitClass nor
		''' InitVars runs here, so IDColumn and NameColumn stay Nothing until InitVars is called.
		''' </summary>
		Friend Sub New(table As DataTable)
			MyBase.New()
			' Only the name and table-level settings are taken from the source; no columns or rows
			' are copied.
			Me.TableName = table.TableName
			' Settings are copied only where the source table differs from its data set.
			' table.DataSet must not be Nothing here.
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by culture name, through their string form.
			If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			' Prefix and MinimumCapacity are copied unconditionally, unlike the three settings
			' above.
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the stream. This call rebinds the
			' column fields to them by name.
			Me.InitVars()
		End Sub

#End Region

#Region " Column Properties "

		''' <summary>
		''' Gives callers and the typed row the ID column without a lookup by name each time.
		''' </summary>
		Public ReadOnly Property IDColumn() As DataColumn
			Get
				Return m_dcID
			End Get
		End Property

		''' <summary>
		''' Gives callers and the typed row the Name column without a lookup by name each time.
		''' </summary>
		Public ReadOnly Property NameColumn() As DataColumn
			Get
				Return m_dcName
			End Get
		End Property

#End Region

#Region " Count "

		''' <summary>
		''' Rows.Count includes rows marked Deleted that have not yet been accepted.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Rows.Count
			End Get
		End Property

#End Region

#Region " Indexer "

		''' <summary>
		''' Returns the row at a position in Rows, typed.
		''' </summary>
		Public Default ReadOnly Property Item(index As Integer) As clsDrInterfaceMappingTypes
			Get
				' An index outside the row range throws from Rows. A row of another type would
				' fail the cast, but this table only makes rows of this type.
				Return CType(Rows(index), clsDrInterfaceMappingTypes)
			End Get
		End Property

#End Region

#Region " Events "

        ''' <summary>
        ''' Raised from OnRowChanging with the typed row, after the base RowChanging event.
        ''' </summary>
        Public Event InterfaceMappingTypesRowChanging As InterfaceMappingTypesRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowChanged with the typed row and the change action, after the base
        ''' RowChanged event.
        ''' </summary>
        Public Event InterfaceMappingTypesRowChanged As InterfaceMappingTypesRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleting with the typed row, after the base RowDeleting event.
        ''' </summary>
        Public Event InterfaceMappingTypesRowDeleting As InterfaceMappingTypesRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted with the typed row, after the base RowDeleted event.
        ''' </summary>
        Public Event InterfaceMappingTypesRowDeleted As InterfaceMappingTypesRowChangeEventHandler

#End Region

#Region " Add / Remove "

		''' <summary>
		''' Adds a row that was created by NewInterfaceMappingTypesRow of this table. A row from
		''' another table is refused by Rows.Add.
		''' </summary>
		Public Sub AddInterfaceMappingTypesRow(row As clsDrInterfaceMappingTypes)
			Rows.Add(row)
		End Sub

		''' <summary>
		''' Builds, fills and adds a row in one call, and returns the added row so the caller can
		''' keep working with it.
		''' </summary>
		Public Function AddInterfaceMappingTypesRow( _
			ID As Int32, _
			Name As String) As clsDrInterfaceMappingTypes

			' NewRow goes through NewRowFromBuilder, so the cast holds.
			Dim drRow As clsDrInterfaceMappingTypes = CType(NewRow(), clsDrInterfaceMappingTypes)

			' The array order must follow the column order: ID, then Name. Nothing for Name leaves
			' that column at its default value, DBNull.
			drRow.ItemArray = New Object() {ID, Name}
			' Adding raises RowChanging and RowChanged with action Add, so the typed events fire
			' here as well.
			Rows.Add(drRow)

			Return drRow

		End Function

		Public Sub RemoveInterfaceMappingTypesRow(row As clsDrInterfaceMappingTypes)
			' Removes the row from the collection at once instead of marking it Deleted, so no
			' deleted row is left behind.
			Rows.Remove(row)
		End Sub

#End Region

#Region " Type Checking "

		Public Overrides Function Clone() As DataTable
			' The base Clone builds the copy through CreateInstance and copies the column schema,
			' but not the rows.
			Dim copy As clsDtInterfaceMappingTypes = CType(MyBase.Clone(), clsDtInterfaceMappingTypes)
			' Rebinds the copy's column fields, by name, to the columns the base clone gave it.
			copy.InitVars()
			Return copy
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			' Lets the base Clone and Copy produce this typed class instead of a plain DataTable.
			Return New clsDtInterfaceMappingTypes
		End Function

#End Region

#Region " Init Methods "

		''' <summary>
		''' Rebinds the cached column fields by name; used after the base class has created the
		''' columns itself.
		''' </summary>
		Friend Sub InitVars()
			' The lookup is by name, so these names must match those in InitClass. A missing
			' column leaves the field Nothing.
			m_dcID = MyBase.Columns("ID")
			m_dcName = MyBase.Columns("Name")
		End Sub

		''' <summary>
		''' Builds the two columns. No primary key is set, so the table accepts several rows with
		''' the same ID.
		''' </summary>
		Private Sub InitClass()
			' Fill matches result columns to these columns by name, so every query's column names
			' must stay "ID" and "Name". ID rejects DBNull; Name allows it.
			m_dcID = New DataColumn("ID", GetType(Int32), Nothing, MappingType.Element)
			' ID rejects DBNull, so a row whose ID was never set cannot be added to the table.
			m_dcID.AllowDBNull = False
			MyBase.Columns.Add(m_dcID)
			m_dcName = New DataColumn("Name", GetType(String), Nothing, MappingType.Element)
			' Name allows DBNull, which is how a NULL from the database is held.
			m_dcName.AllowDBNull = True
			MyBase.Columns.Add(m_dcName)
		End Sub

#End Region

#Region " New Row Method "

		''' <summary>
		''' The new row is detached until it is added, and its ID holds DBNull until it is set.
		''' </summary>
		Public Function NewInterfaceMappingTypesRow() As clsDrInterfaceMappingTypes
			' NewRow builds the row through NewRowFromBuilder, so the cast always holds.
			Return CType(NewRow(), clsDrInterfaceMappingTypes)
		End Function

#End Region

#Region " Row Handling "

		Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
			' The base NewRow calls this, so every row of this table is a
			' clsDrInterfaceMappingTypes.
			Return New clsDrInterfaceMappingTypes(builder)
		End Function

		Protected Overrides Function GetRowType() As Type
			' Tells the base class which row class this table uses.
			Return GetType(clsDrInterfaceMappingTypes)
		End Function

		Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
			' The base handler runs first, so untyped RowChanged subscribers are notified before
			' the typed event.
			MyBase.OnRowChanged(e)
			' VB keeps a hidden backing field for each event, named after the event plus "Event";
			' it is Nothing when no handler is attached, so the event args are built only when
			' someone listens.
			If (Not (InterfaceMappingTypesRowChangedEvent) Is Nothing) Then
				RaiseEvent InterfaceMappingTypesRowChanged(Me, New clsDtInterfaceMappingTypesRowChangeEventArgs(CType(e.Row, clsDrInterfaceMappingTypes), e.Action))
			End If
		End Sub

		Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
			' The base handler runs first, so untyped RowChanging subscribers are notified before
			' the typed event.
			MyBase.OnRowChanging(e)
			' The args object is built only when a typed handler is attached.
			If (Not (InterfaceMappingTypesRowChangingEvent) Is Nothing) Then
				RaiseEvent InterfaceMappingTypesRowChanging(Me, New clsDtInterfaceMappingTypesRowChangeEventArgs(CType(e.Row, clsDrInterfaceMappingTypes), e.Action))
			End If
		End Sub

		Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
			' The base handler runs first, so untyped RowDeleted subscribers are notified before
			' the typed event.
			MyBase.OnRowDeleted(e)
			' The args object is built only when a typed handler is attached.
			If (Not (InterfaceMappingTypesRowDeletedEvent) Is Nothing) Then
				RaiseEvent InterfaceMappingTypesRowDeleted(Me, New clsDtInterfaceMappingTypesRowChangeEventArgs(CType(e.Row, clsDrInterfaceMappingTypes), e.Action))
			End If
		End Sub

		Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
			' The base handler runs first, so untyped RowDeleting subscribers are notified before
			' the typed event.
			MyBase.OnRowDeleting(e)
			' The args object is built only when a typed handler is attached.
			If (Not (InterfaceMappingTypesRowDeletingEvent) Is Nothing) Then
				RaiseEvent InterfaceMappingTypesRowDeleting(Me, New clsDtInterfaceMappingTypesRowChangeEventArgs(CType(e.Row, clsDrInterfaceMappingTypes), e.Action))
			End If
		End Sub

#End Region

#Region " Delegate "

		''' <summary>
		''' The handler signature shared by the four typed row events of this table.
		''' </summary>
		Public Delegate Sub InterfaceMappingTypesRowChangeEventHandler(sender As Object, e As clsDtInterfaceMappingTypesRowChangeEventArgs)

#End Region

	End Class

#End Region

#Region " clsDrInterfaceMappingTypes "

	''' <summary>
	''' Typed row for the table above. Its accessors read through the column fields that the table
	''' caches.
	''' </summary>
	Friend Class clsDrInterfaceMappingTypes
		Inherits DataRow

#Region " Private Member Variables "

		''' <summary>
		''' The typed table this row belongs to; the property accessors reach their columns through
		''' it.
		''' </summary>
		Private m_dtInterfaceMappingTypes As clsDtInterfaceMappingTypes

#End Region

#Region " Construction "

		Friend Sub New(rb As DataRowBuilder)
			MyBase.New(rb)
			' Caches the typed table. Rows are only created through NewRowFromBuilder of that
			' table, so the cast holds.
			Me.m_dtInterfaceMappingTypes = CType(Me.Table, clsDtInterfaceMappingTypes)
		End Sub

#End Region

#Region " Properties "

		Public Property ID() As Int32
			Get
				' A new row whose ID was never set holds DBNull, and the cast then throws.
				Return CType(Me(Me.m_dtInterfaceMappingTypes.IDColumn), Int32)
			End Get
			Set(Value As Int32)
				' On a row that is in the table, this assignment passes through the table's change
				' events, including the typed InterfaceMappingTypesRowChanged.
				Me(Me.m_dtInterfaceMappingTypes.IDColumn) = Value
			End Set
		End Property

		Public Property Name() As String
			Get
				Try
					' A DBNull value fails this cast, and the failure is turned into
					' StrongTypingException. Check IsNameNull first when the column may be empty.
					Return CType(Me(Me.m_dtInterfaceMappingTypes.NameColumn), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'Name' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set(Value As String)
				' Sets the Name value through the cached column, like the ID setter.
				Me(Me.m_dtInterfaceMappingTypes.NameColumn) = Value
			End Set
		End Property

		Public Function IsNameNull() As Boolean
			' Checks the cached Name column for DBNull; it is the test to run before reading Name.
			Return Me.IsNull(Me.m_dtInterfaceMappingTypes.NameColumn)
		End Function

		Public Sub SetNameNull()
			' Stores DBNull. This is how Name is cleared back to NULL.
			Me(Me.m_dtInterfaceMappingTypes.NameColumn) = Convert.DBNull
		End Sub

#End Region

	End Class

#End Region

#Region " clsDtInterfaceMappingTypesRowChangeEvent "

	''' <summary>
	''' Carries the typed row and the action for the typed change events. Both are fixed at
	''' construction.
	''' </summary>
	Friend Class clsDtInterfaceMappingTypesRowChangeEventArgs
		Inherits EventArgs

		Private eventRow As clsDrInterfaceMappingTypes
		''' <summary>
		''' The action recorded for the change, such as Add, Change or Delete.
		''' </summary>
		Private eventAction As DataRowAction

		''' <summary>
		''' Stores the row and action; neither can be changed afterwards.
		''' </summary>
		Public Sub New(row As clsDrInterfaceMappingTypes, action As DataRowAction)
			MyBase.New()
			Me.eventRow = row
			Me.eventAction = action
		End Sub

		Public ReadOnly Property Row() As clsDrInterfaceMappingTypes
			Get
				Return Me.eventRow
			End Get
		End Property

		Public ReadOnly Property Action() As DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property

	End Class

#End Region

End Class

#End Region
