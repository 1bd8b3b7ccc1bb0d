Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Shared-only data access for ConfigOptions. Each call either opens its own connection from
''' g_strConnectionString just for that call, or runs on a connection the caller passes in,
''' optionally with a transaction, and leaves it open. Every failure except a thread abort comes
''' back as ApplicationException.
''' </summary>
Friend NotInheritable Class clsDbConfigOptions

    ''' <summary>
    ''' Inserts one row on a connection opened and closed within this call. A Nothing value or
    ''' description is stored as NULL.
    ''' </summary>
    Friend Shared Sub Insert(ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' Opening the connection, binding the parameters and running the insert all sit inside
        ' this Try, so a caller sees one exception type for every one of these steps.
        Try

            ' SqlClient matches the three placeholders to the parameters added below by name, not
            ' by position. The order of the Add calls therefore does not matter, but each name
            ' must appear both here and in the collection.
            Dim strInsert As String = "INSERT INTO [ConfigOptions] ([ConfigKey], [ConfigValue], [ConfigDescription]) VALUES (@ConfigKey, @ConfigValue, @ConfigDescription)"
            ' The connection is built for this call alone from the shared g_strConnectionString.
            ' Unless that string turns pooling off, repeated calls reuse a pooled physical
            ' connection instead of dialling a new one each time.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' ExecuteNonQuery does not open a connection itself, so Open must come first. A
                ' malformed connection string or an unreachable server fails at this point and is
                ' wrapped like any other error.
                scConnection.Open()

                ' No transaction is attached, so the new row is committed on its own as soon as
                ' ExecuteNonQuery returns.
                Using scCommand As New SqlClient.SqlCommand(strInsert, scConnection)

                    ' The key gets no DBNull mapping. Passing Nothing leaves @ConfigKey
                    ' unsupplied, so the insert fails and comes back as ApplicationException.
                    scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                    ' A parameter whose Value is Nothing counts as not supplied, and the statement
                    ' fails. A missing value is therefore sent as DBNull.Value, which stores SQL
                    ' NULL.
                    If strConfigValue Is Nothing Then
                        scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' An empty string is not Nothing, so "" is stored as an empty NVarChar and
                        ' not as NULL. Only Nothing maps to NULL.
                        scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                    End If
                    ' The description is mapped separately from the value, so Insert("k", "v",
                    ' Nothing) stores "v" with a NULL description.
                    If strConfigDescription Is Nothing Then
                        scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                    End If

                    ' Any constraint or conversion error raised by the server arrives here and is
                    ' wrapped below.
                    scCommand.ExecuteNonQuery()

                End Using

                ' Close releases the connection when the insert succeeds. On a failure the End
                ' Using disposes it instead, so the connection is released on both paths.
                scConnection.Close()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            ' Rethrown as is, so an aborting thread is not reported as an ApplicationException by
            ' the general handler below.
            Throw
        Catch ex As Exception
            ' Every other failure is wrapped with the method name and table, including a failure
            ' to open the connection. The original exception is kept as InnerException.
            Throw New ApplicationException("clsDbConfigOptions.Insert: Error inserting record to table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the caller's connection, which must already be open because ExecuteNonQuery does not
    ''' open it. The connection is left open for the caller. If a transaction is pending on it, use
    ''' the transaction overload, since SqlClient refuses a command that lacks the connection's
    ''' active transaction.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' Neither handler touches scConnection. After a failure it is left in whatever state it
        ' was in, normally still open, for the caller to reuse or close.
        Try

            Dim strInsert As String = "INSERT INTO [ConfigOptions] ([ConfigKey], [ConfigValue], [ConfigDescription]) VALUES (@ConfigKey, @ConfigValue, @ConfigDescription)"
            ' End Using disposes only the command. The caller's connection is neither closed nor
            ' disposed here.
            Using scCommand As New SqlClient.SqlCommand(strInsert, scConnection)

                ' The key follows the same rule as in the overload that opens its own connection:
                ' a Nothing key leaves @ConfigKey without a value, and the statement fails.
                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                ' Here too a Nothing value becomes SQL NULL. Without this mapping the unsupplied
                ' parameter would make the server reject the statement.
                If strConfigValue Is Nothing Then
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                End If
                If strConfigDescription Is Nothing Then
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                End If

                ' On a closed connection this throws InvalidOperationException before anything
                ' reaches the server. That error is wrapped in the same way as a SQL error.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' All three Insert overloads use the same message text, so the message does not show
            ' which overload failed. The InnerException keeps the original error and its stack
            ' trace.
            Throw New ApplicationException("clsDbConfigOptions.Insert: Error inserting record to table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the connection overload, but the command is enlisted in stTransaction.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' A failure is rethrown without touching stTransaction. Any rollback belongs to the
        ' caller's handler.
        Try

            Dim strInsert As String = "INSERT INTO [ConfigOptions] ([ConfigKey], [ConfigValue], [ConfigDescription]) VALUES (@ConfigKey, @ConfigValue, @ConfigDescription)"
            ' stTransaction must be the transaction active on scConnection. The insert is
            ' committed or rolled back with that transaction; this method does neither.
            Using scCommand As New SqlClient.SqlCommand(strInsert, scConnection, stTransaction)

                ' As in the other overloads, the key has no DBNull mapping, while value and
                ' description do.
                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                If strConfigValue Is Nothing Then
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                End If
                If strConfigDescription Is Nothing Then
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                End If

                ' Once this returns, the new row is visible to later commands that carry
                ' stTransaction, such as the transaction overloads of GetDataRow, even before the
                ' caller commits.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The wrapped message is the same as in the other Insert overloads. Only the
            ' InnerException's stack shows that this transaction overload failed.
            Throw New ApplicationException("clsDbConfigOptions.Insert: Error inserting record to table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the value and description of every row with this key, using a connection owned by
    ''' this call.
    ''' </summary>
    Friend Shared Sub Update(ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' Opening the connection and running the update share this Try, so both kinds of failure
        ' come back as ApplicationException.
        Try

            ' Example: if rows keyed "Timeout" hold "30", Update("Timeout", "60", Nothing) sets
            ' ConfigValue to "60" and ConfigDescription to NULL on each of them.
            Dim strUpdate As String = "UPDATE [ConfigOptions] SET [ConfigValue] = @ConfigValue, [ConfigDescription] = @ConfigDescription WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' The update runs without a transaction, so it is committed the moment
                ' ExecuteNonQuery returns.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)

                    ' The key here only filters the rows. A key that no row holds updates zero
                    ' rows, while a Nothing key leaves the parameter without a value and makes the
                    ' statement fail.
                    scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                    ' Nothing clears the stored value to NULL. This overload always writes both
                    ' columns, so there is no way to keep an old value through it.
                    If strConfigValue Is Nothing Then
                        ' Passing Nothing on purpose is how a caller clears a stored value through
                        ' this overload.
                        scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                    End If
                    ' The description is cleared to NULL by Nothing even when the caller only
                    ' meant to change the value. To leave it untouched, use a ParamArray overload
                    ' that names ConfigValue alone.
                    If strConfigDescription Is Nothing Then
                        scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                    End If

                    ' The affected-row count is discarded. A key with no row updates nothing and
                    ' raises no error.
                    scCommand.ExecuteNonQuery()

                End Using

                ' Close on the success path. The surrounding Using disposes the connection when
                ' something throws.
                scConnection.Close()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names Update and the table, and the original error text follows after
            ' the colon.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Updates only the columns named by aspParams for the rows with this key; columns that are not
    ''' named keep their stored values. Opens its own connection.
    ''' </summary>
    Friend Shared Sub Update(ByVal strConfigKey As String, ByVal ParamArray aspParams() As SqlParameter)

        ' The name check and the SQL text are built inside this Try. A malformed name therefore
        ' comes back wrapped twice, with the loop's own ApplicationException as InnerException.
        Try

            ' Collects one "[column] = @name" assignment per caller parameter, in argument order.
            Dim lstrColumns As New List(Of String)
            ' An explicit Nothing array, or a Nothing element inside it, makes this loop throw
            ' NullReferenceException, which is then wrapped like any other failure.
            For Each spParam As SqlParameter In aspParams
                ' This check runs before any SQL is built, so a bare name such as "ConfigValue" is
                ' caught here with its name in the message. The throw is caught by the handler
                ' below and wrapped again, so that message ends up in the InnerException.
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' Example: a parameter named "ConfigValue" produces "Parameter name missing
                    ' leading '@'. Parameter: ConfigValue" before any SQL is sent.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The parameter name without its '@' is used as the column name, so names must
                ' match ConfigOptions columns exactly. Example: "@ConfigValue" gives
                ' "[ConfigValue] = @ConfigValue".
                lstrColumns.Add("[" & spParam.ParameterName.TrimStart("@") & "] = " & spParam.ParameterName)
            Next
            ' The assignments are joined with commas. Example with two parameters: "SET
            ' [ConfigValue] = @ConfigValue, [ConfigDescription] = @ConfigDescription WHERE
            ' [ConfigKey] = @ConfigKey". With no parameters the SET list is empty, the server
            ' rejects the statement, and the error arrives as ApplicationException.
            Dim strUpdate As String = "UPDATE [ConfigOptions] SET " & String.Join(", ", lstrColumns.ToArray) & " WHERE [ConfigKey] = @ConfigKey"
            ' The connection is opened only after the whole statement text exists, so a bad
            ' parameter name fails without touching the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                ' The SET text and the command's parameter collection both come from aspParams, so
                ' every placeholder in SET has a matching parameter.
                Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)

                    ' @ConfigKey is declared here, before the caller's parameters are added. If
                    ' aspParams also held a parameter named @ConfigKey, the name would be declared
                    ' twice and the server would reject the batch.
                    scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                    ' AddRange puts the caller's SqlParameter objects into this command's
                    ' collection. A SqlParameter can belong to only one collection at a time, and
                    ' disposing the command does not detach it. Passing the same objects to a
                    ' second call therefore raises an error, so build new parameters for each
                    ' call.
                    scCommand.Parameters.AddRange(aspParams)

                    ' Example: Update("Timeout", New SqlParameter("@ConfigValue", "60")) runs
                    ' "UPDATE [ConfigOptions] SET [ConfigValue] = @ConfigValue WHERE [ConfigKey] =
                    ' @ConfigKey" and leaves ConfigDescription as stored.
                    scCommand.ExecuteNonQuery()

                End Using

                ' Close on success. The Using covers the path where ExecuteNonQuery throws.
                scConnection.Close()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Both the SQL error and the early name-check exception arrive here and are wrapped
            ' with the Update prefix.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the key/value/description Update, on the caller's open connection, which is left
    ''' open.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' A failure leaves scConnection as the caller had it. This method only creates and
        ' disposes its own command.
        Try

            ' This is the same statement as the full update that opens its own connection, so both
            ' columns are always written.
            Dim strUpdate As String = "UPDATE [ConfigOptions] SET [ConfigValue] = @ConfigValue, [ConfigDescription] = @ConfigDescription WHERE [ConfigKey] = @ConfigKey"
            ' The caller's connection must already be open and must have no pending transaction,
            ' or ExecuteNonQuery refuses the command. Use the transaction overload in that case.
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)

                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                ' Nothing clears the stored value to NULL here as well.
                If strConfigValue Is Nothing Then
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                End If
                If strConfigDescription Is Nothing Then
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                End If

                ' The count of changed rows is discarded, so a key with no matching row ends
                ' quietly.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The same message text is used for every Update overload. The InnerException holds
            ' the details.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Partial update on the caller's open connection; the column names come from the parameter
    ''' names as below.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String, ByVal ParamArray aspParams() As SqlParameter)

        ' The parameter-name check, the text building and the execution share this Try.
        Try

            Dim lstrColumns As New List(Of String)
            ' Each parameter is checked and turned into a SET assignment before the command is
            ' created.
            For Each spParam As SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' Thrown inside the Try, so it reaches the caller wrapped in a second
                    ' ApplicationException.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Same name-to-column rule as above: "@ConfigDescription" gives
                ' "[ConfigDescription] = @ConfigDescription".
                lstrColumns.Add("[" & spParam.ParameterName.TrimStart("@") & "] = " & spParam.ParameterName)
            Next
            ' Example: with "@ConfigValue" and "@ConfigDescription" this builds "UPDATE
            ' [ConfigOptions] SET [ConfigValue] = @ConfigValue, [ConfigDescription] =
            ' @ConfigDescription WHERE [ConfigKey] = @ConfigKey".
            Dim strUpdate As String = "UPDATE [ConfigOptions] SET " & String.Join(", ", lstrColumns.ToArray) & " WHERE [ConfigKey] = @ConfigKey"
            ' No transaction is passed, so a connection with a pending transaction refuses this
            ' command.
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)

                ' The filter value comes from strConfigKey, not from aspParams. Putting
                ' "@ConfigKey" in aspParams as well would also add "[ConfigKey] = @ConfigKey" to
                ' the SET list.
                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                ' These parameter objects stay attached to this command's collection; do not reuse
                ' them in another call.
                scCommand.Parameters.AddRange(aspParams)

                ' On a closed caller connection this throws rather than opening it.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the same text as the other Update overloads.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Full update enlisted in stTransaction; the caller commits or rolls back.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String, ByVal strConfigValue As String, ByVal strConfigDescription As String)

        ' A failure leaves stTransaction open for the caller, who decides whether it can still
        ' commit.
        Try

            Dim strUpdate As String = "UPDATE [ConfigOptions] SET [ConfigValue] = @ConfigValue, [ConfigDescription] = @ConfigDescription WHERE [ConfigKey] = @ConfigKey"
            ' The command carries stTransaction, so the update is permanent only once the caller
            ' commits, and it disappears on rollback.
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection, stTransaction)

                ' The key parameter has no DBNull mapping, so a Nothing key fails the statement.
                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                ' Nothing for the value still clears the stored value, inside the transaction.
                If strConfigValue Is Nothing Then
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigValue", SqlDbType.NVarChar).Value = strConfigValue
                End If
                ' The description gets the same Nothing-to-NULL rule, independently of the value.
                If strConfigDescription Is Nothing Then
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ConfigDescription", SqlDbType.NVarChar).Value = strConfigDescription
                End If

                ' The changed-row count is ignored, so zero matches does not signal a missing key.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The exception is wrapped and the transaction is not rolled back here.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Partial update enlisted in stTransaction. The columns come from the parameter names as in
    ''' the other ParamArray overloads, columns that are not named keep their stored values, and the
    ''' caller commits or rolls back.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String, ByVal ParamArray aspParams() As SqlParameter)

        ' The name check, the SQL building and the execution share this Try.
        Try

            Dim lstrColumns As New List(Of String)
            ' Every parameter is checked for its '@' prefix before any text is built from it.
            For Each spParam As SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' Raised before the command exists, so nothing reaches the server or the
                    ' transaction.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Example: "@ConfigDescription" gives "[ConfigDescription] = @ConfigDescription".
                lstrColumns.Add("[" & spParam.ParameterName.TrimStart("@") & "] = " & spParam.ParameterName)
            Next
            ' With no parameters the SET list is empty and the server rejects the statement.
            ' Inside a transaction, the caller then handles that error.
            Dim strUpdate As String = "UPDATE [ConfigOptions] SET " & String.Join(", ", lstrColumns.ToArray) & " WHERE [ConfigKey] = @ConfigKey"
            ' Passing stTransaction is required here because the caller's connection has that
            ' transaction active.
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection, stTransaction)

                ' Declared before the caller's parameters. Adding another "@ConfigKey" through
                ' aspParams would clash with it.
                scCommand.Parameters.Add("@ConfigKey", SqlDbType.NVarChar).Value = strConfigKey
                ' These parameter objects stay attached to this command's collection; do not reuse
                ' them in another call.
                scCommand.Parameters.AddRange(aspParams)

                ' The row count is ignored, so a missing key changes nothing and raises no error.
                scCommand.ExecuteNonQuery()

            End Using

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The exception is wrapped and stTransaction is left as it was.
            Throw New ApplicationException("clsDbConfigOptions.Update: Error updating record in table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first row read from the whole table, or Nothing when the table is empty.
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrConfigOptions

        ' Opening the connection, filling and reading the row share one Try.
        Try

            ' Stays Nothing when Fill brings back no rows, and that Nothing is what the method
            ' returns.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' There is no WHERE, so every row is sent over and filled into memory before the first
            ' one is taken.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' An explicit Open here, with the Close below, keeps the connection's lifetime
                ' inside this method instead of leaving it to the adapter.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The adapter only reads. It has no insert, update or delete commands, and
                    ' rows are never written back through it.
                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        ' The table is disposed at End Using, but the returned row still refers to
                        ' it through its Table property, which its typed properties need.
                        Using dtConfigOptions As New clsDtConfigOptions
                            ' Fill maps result columns to table columns by name. The SELECT list
                            ' uses the names InitClass created, so the rows land in the typed
                            ' columns and no extra columns are added.
                            saAdapter.Fill(dtConfigOptions)
                            If dtConfigOptions.Rows.Count > 0 Then
                                ' Option Strict Off lets the DataRow from Rows(0) narrow to
                                ' clsDrConfigOptions without a cast. This works because
                                ' clsDtConfigOptions builds every row as that type. Only the first
                                ' row is returned and any further matches are dropped. With no
                                ' WHERE and no ORDER BY, SQL does not define which row comes
                                ' first.
                                drConfigOptions = dtConfigOptions.Rows(0)
                            End If
                        End Using
                    End Using

                End Using

                ' The connection is closed before the row is returned, so the row is disconnected
                ' data.
                scConnection.Close()

            End Using
            ' Returns either Nothing or the first filled row.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetDataRow, and the original error is kept as InnerException.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns the first row matching all the equality filters, or Nothing. With no parameters, any
    ''' row may come first.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrConfigOptions

        ' A call with no arguments binds to the parameterless GetDataRow, not to this overload.
        ' Here the unfiltered case is reached only with an explicitly empty array.
        Try

            ' Stays Nothing when no row matches.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' Holds one equality condition per parameter.
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            ' The base SELECT. A WHERE built from the parameters is appended below.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' The loop both validates the names and builds the conditions, so nothing runs on the
            ' server until every name has passed the check.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' Example: a parameter named "ConfigKey" is rejected here and wrapped by the
                    ' outer handler.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Trim strips '@' from the name, so "@ConfigKey" gives "[ConfigKey] = @ConfigKey".
                ' A parameter whose Value is DBNull produces "= @name", which matches no row
                ' because NULL never compares equal under SQL Server's default ANSI_NULLS.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            ' Example: one parameter "@ConfigKey" with value "Timeout" gives "... FROM
            ' [ConfigOptions] WHERE [ConfigKey] = @ConfigKey".
            If lstrColumns.Count > 0 Then
                ' The conditions are joined with AND, so a row must match every parameter.
                ' Example: @ConfigKey and @ConfigValue give "WHERE [ConfigKey] = @ConfigKey AND
                ' [ConfigValue] = @ConfigValue". With no parameters the WHERE is left off and
                ' every row is read.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The connection opens only after the statement text is complete.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' These are the same objects whose names built the WHERE, so each placeholder
                    ' has its parameter. They remain attached to this command afterwards.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        Using dtConfigOptions As New clsDtConfigOptions
                            ' The rows land in the typed columns because the SELECT names match
                            ' the table's column names.
                            saAdapter.Fill(dtConfigOptions)
                            If dtConfigOptions.Rows.Count > 0 Then
                                ' Only the first matching row is kept. Without an ORDER BY, which
                                ' row comes first is up to the server.
                                drConfigOptions = dtConfigOptions.Rows(0)
                            End If
                        End Using
                    End Using

                End Using

                scConnection.Close()

            End Using
            ' Returns Nothing when no row matched all the conditions.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Name-check failures and SQL failures are both wrapped with this GetDataRow message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Like the filtered GetDataRow, but String values use LIKE. Returns Nothing when there is no
    ''' match.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrConfigOptions

        ' This overload shares its whole shape with the filtered GetDataRow. Only the choice
        ' between LIKE and '=' differs.
        Try

            ' Stays Nothing when no row matches the patterns.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Each parameter is validated and turned into either a LIKE or an '=' condition.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' A name without '@' stops the method before any SQL is built.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values are compared with LIKE, so the caller supplies the wildcards. For
                ' example, "abc%" matches values that start with abc, and a value without % or _
                ' acts like equality. Any other type, including DBNull, falls back to '='.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: New SqlParameter("@ConfigKey", "Mail%") adds "[ConfigKey] LIKE
                    ' @ConfigKey", which matches every key that starts with Mail.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' A parameter whose Value is an Integer, DBNull.Value or Nothing gets an exact
                    ' comparison.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Example: "WHERE [ConfigKey] LIKE @ConfigKey AND [ConfigValue] = @ConfigValue"
                ' when the second parameter's value is not a String.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The connection is opened only once the pattern text is built.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The patterns travel as parameter values, so '%' and '_' keep their LIKE
                    ' meaning on the server.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        Using dtConfigOptions As New clsDtConfigOptions
                            saAdapter.Fill(dtConfigOptions)
                            If dtConfigOptions.Rows.Count > 0 Then
                                ' Several rows can match a pattern. Only the first row Fill
                                ' returns is kept.
                                drConfigOptions = dtConfigOptions.Rows(0)
                            End If
                        End Using
                    End Using

                End Using

                scConnection.Close()

            End Using
            ' Nothing means no row matched every condition.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The wrapped message names GetDataRow, not GetDataRowLike.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns the row for this key, or Nothing when the key is absent.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal strConfigKey As String) As clsDrConfigOptions

        ' Opening, filling and reading all share this Try.
        Try

            ' Remains Nothing when the key is absent.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' The statement text is fixed, with one placeholder. Unlike the ParamArray overloads,
            ' no part of it is built from input.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' Opened here, closed after the fill.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' AddWithValue infers NVarChar from the String. A Nothing key supplies no
                    ' value, so the query fails rather than matching rows with a NULL key.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    ' The adapter reads through scCommand only.
                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        Using dtConfigOptions As New clsDtConfigOptions
                            ' When the key is absent the table is left with no rows and the check
                            ' below is skipped.
                            saAdapter.Fill(dtConfigOptions)
                            ' With no match, drConfigOptions keeps its initial Nothing.
                            If dtConfigOptions.Rows.Count > 0 Then
                                drConfigOptions = dtConfigOptions.Rows(0)
                            End If
                        End Using
                    End Using

                End Using

                scConnection.Close()

            End Using
            ' If several rows share the key, only the first one Fill returns comes back.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The InnerException keeps the original error.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns every row. The table is empty, never Nothing, when there are no rows.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtConfigOptions

        ' All failures, including a failure to open the connection, come back as
        ' ApplicationException.
        Try

            ' Assigned inside the adapter's Using, so it is set whenever the method returns
            ' normally.
            Dim dtConfigOptions As clsDtConfigOptions
            ' There is no WHERE, so every row in the table is read.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' Opened explicitly so that it can be closed before the table is returned.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        ' Created without a Using of its own, because it is the return value and
                        ' the caller owns and disposes it.
                        dtConfigOptions = New clsDtConfigOptions
                        ' An empty result still leaves the three columns from InitClass in place,
                        ' so the caller gets a table with Rows.Count of 0.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                ' Closed before returning, so the table holds only disconnected copies of the
                ' rows.
                scConnection.Close()

            End Using
            ' Never Nothing on a normal return.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetDataTable, and the original exception is kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, ordered by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtConfigOptions

        ' Opening, filling and the sort are all covered by this Try. An invalid sort text fails at
        ' Fill.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' strOrderBy goes into the SQL text unchanged, so it must be a valid ORDER BY list
            ' such as "[ConfigKey] DESC". An empty string leaves a bare ORDER BY, and the query
            ' fails.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            ' The connection is opened only after the sort text has been added to the statement.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        ' A new table is created for each call, so results never build up across
                        ' calls.
                        dtConfigOptions = New clsDtConfigOptions
                        ' Fill adds rows in the order the server returns them, so the table's row
                        ' order follows the ORDER BY.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                ' Closed on success. The Using covers failures.
                scConnection.Close()

            End Using
            ' The caller owns the sorted table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching all the equality filters; with no parameters, every row.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' A call with no arguments binds to the parameterless GetDataTable, so this overload's
        ' empty-filter path needs an explicitly empty array.
        Try

            ' Assigned inside the adapter's Using before it is returned.
            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            ' Conditions from aspParams are added after this base text.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Each parameter is validated and turned into one equality condition.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Example: "@ConfigValue" becomes "[ConfigValue] = @ConfigValue".
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND, so a row must satisfy every parameter to be included.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' Opened only after the statement is built.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' These parameter objects stay attached to this command once the call ends.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' With no matching rows the table is empty but still has its columns.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the filtered table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Name and SQL failures alike arrive wrapped.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered rows, ordered by strOrderBy. ORDER BY is appended after the WHERE, so it sorts only
    ''' the matching rows.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' Two String arguments bind to the (strOrderBy, strConfigKey) overload, and one String
        ' alone binds to the unfiltered sort. Only SqlParameter arguments after the sort text
        ' reach this overload.
        Try

            ' Assigned inside the adapter's Using.
            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Parameter names are checked before the text is used.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Each parameter yields an equality condition on the column of the same name.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' The WHERE is added before the ORDER BY below.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Must come after the WHERE is added, because SQL requires ORDER BY last.
            strSelect &= " ORDER BY " & strOrderBy

            ' Example of the finished text: "... WHERE [ConfigKey] = @ConfigKey ORDER BY
            ' [ConfigValue]".
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The objects stay attached to this command afterwards.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' The rows arrive filtered and in the requested order.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataTable message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching the filters, where String values use LIKE and other values use '='.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' LIKE-filter variant of the filtered GetDataTable, with the same validation and handler.
        Try

            ' Assigned before return.
            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' One condition per parameter, chosen by the type of its value.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Only the runtime type of Value decides. A parameter declared NVarChar whose
                ' Value is still Nothing is not a String, so it gets '='.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "@ConfigDescription" with value "%retry%" matches descriptions that
                    ' contain retry anywhere.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' A non-string value is compared exactly.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' All conditions must hold for a row to be returned.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' Opened after the pattern text is built.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The patterns are passed as values, not written into the text.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' When no row matches, the table is empty, never Nothing.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' Returned unsorted. Row order is whatever the server produces.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original error is kept as InnerException.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows, ordered by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' Combines the LIKE filtering of GetDataTableLike with an appended ORDER BY.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Each parameter is validated before its condition is built.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                If TypeOf (spParam.Value) Is String Then
                    ' String values become LIKE patterns.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Any other value becomes an equality.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Example: "WHERE [ConfigKey] LIKE @ConfigKey ORDER BY [ConfigKey]" lists matching
                ' keys in order.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Appended after the WHERE, as SQL requires.
            strSelect &= " ORDER BY " & strOrderBy

            ' Opened only after the statement is complete.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The parameter objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' Fill keeps the server's ORDER BY order as it adds rows.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataTable message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows whose key equals strConfigKey, in a table that is empty when the key is absent.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal strConfigKey As String) As clsDtConfigOptions

        ' Opening and filling share this Try.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' Opened for this call only.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' A Nothing key supplies no value, so the query fails and does not return an
                    ' empty table.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' An absent key leaves the table with no rows.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' Never Nothing on success.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped, with the original error kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, sorted by strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal strConfigKey As String) As clsDtConfigOptions

        ' The sort text is appended after the fixed key filter.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' Example: strOrderBy "[ConfigValue] DESC" sorts the rows that share the key, with the
            ' largest value first.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey ORDER BY " & strOrderBy
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The key travels as a parameter, while strOrderBy is part of the text.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dtConfigOptions = New clsDtConfigOptions
                        ' The rows land in the requested order.
                        saAdapter.Fill(dtConfigOptions)

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataTable message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, in the data set's ConfigOptions table.
    ''' </summary>
    Friend Shared Function GetDataSet() As clsDsConfigOptions

        ' Opening and filling the data set share this Try.
        Try

            ' Assigned inside the adapter's Using.
            Dim dsConfigOptions As clsDsConfigOptions
            ' There is no WHERE, so every row is read.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' Opened here, closed below.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' The rows go into the data set's table named ConfigOptions. Fill creates
                        ' a table of that name if the data set does not already have one.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                ' Closed before the data set is returned.
                scConnection.Close()

            End Using
            ' The caller owns the data set. The rows are in its table named ConfigOptions.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetDataSet.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, sorted, in the data set's ConfigOptions table.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsConfigOptions

        ' Like GetDataSet, with the sort text added to the statement.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' An invalid or empty sort text makes Fill fail, and that error is wrapped below.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' Fill keeps the server's order as it adds rows to the named table.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original error is kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching all the equality filters, in a data set.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' A call with no arguments binds to the parameterless GetDataSet. This overload sees an
        ' empty array only when one is passed explicitly.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            ' Conditions from aspParams are added after this base text.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Every name is checked before any condition is built.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' Example: "@ConfigKey" gives "[ConfigKey] = @ConfigKey".
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND, so every parameter must match.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' Matching rows go into the data set's ConfigOptions table.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataSet message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered and sorted rows, in a data set.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' Filtered and sorted variant. Two String arguments bind to the key overload instead.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' The WHERE must come before the ORDER BY below.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Example: "... WHERE [ConfigKey] = @ConfigKey ORDER BY [ConfigValue]".
            strSelect &= " ORDER BY " & strOrderBy

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The parameter objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' Rows arrive filtered and sorted in the ConfigOptions table.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original error is kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows, in a data set.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE-filter variant of the filtered GetDataSet.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "@ConfigKey" with "Log_" matches keys of exactly four characters
                    ' that start with Log.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Any value that is not a String is compared with '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' All conditions must hold.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The patterns travel as values.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' Matching rows go into the ConfigOptions table of the data set.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataSet message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered and sorted rows, in a data set.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE filtering with an appended ORDER BY, filled into a data set.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values use LIKE. Other values use '='.
                If TypeOf (spParam.Value) Is String Then
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added last, after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The parameter objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' The rows keep the server's order.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original error is kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, in a data set; the table is empty when the key is absent.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal strConfigKey As String) As clsDsConfigOptions

        ' Opening and filling share this Try.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' A Nothing key makes the query fail instead of returning an empty table.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' An absent key leaves the ConfigOptions table empty.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetDataSet message.
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, sorted, in a data set.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Key filter with a sort, filled into a data set.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The sort text follows the fixed WHERE directly.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey ORDER BY " & strOrderBy
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The key is a parameter, while the sort text is part of the SQL.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' Rows arrive in the requested order.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same query and result as GetDataSet(strConfigKey); only the name in the error message
    ''' differs.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal strConfigKey As String) As clsDsConfigOptions

        ' Same body as GetDataSet(strConfigKey), so the two can be used interchangeably.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' A Nothing key fails the query.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' An absent key leaves the table empty.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetRecord instead of GetDataSet.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same query and result as the filtered GetDataSet.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' A call with no arguments has no parameterless GetRecord to bind to, so it comes here
        ' with an empty array and reads every row.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Every name is checked before the text is built.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The parameter objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' The rows go into the ConfigOptions table.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetRecord message.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same query and result as GetDataSetLike.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE variant of GetRecord. Called with no arguments, it reads every row.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks LIKE or '='.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "%mail%" matches any value that contains mail.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values are compared exactly.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' All conditions must hold.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                    ' The parameter objects stay attached to this command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                        dsConfigOptions = New clsDsConfigOptions
                        ' The rows go into the ConfigOptions table.
                        saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                    End Using

                End Using

                scConnection.Close()

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetRecord message.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row of the whole table, read on the caller's connection. The connection may be closed,
    ''' since Fill opens it for the call.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection) As clsDrConfigOptions

        ' A failure leaves scConnection as it was. Fill closes it again only if it opened it.
        Try

            ' Nothing is returned when the table has no rows.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' Every row is read before the first is taken.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' There is no transaction. If the caller's connection has one pending, SqlClient
            ' refuses this command, so use the transaction overload.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' Fill opens scConnection if it is closed and closes it again afterwards.
                        ' A connection that is already open is left open.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            ' Only the first row is kept.
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' The row keeps its table reference after the table's Using ends.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original error is kept.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row matching the equality filters, on the caller's connection. Returns Nothing when
    ''' there is no match.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrConfigOptions

        ' A failure leaves scConnection untouched by this method.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            ' Conditions from aspParams are appended below.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Each name is checked before the text is built.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND, so every parameter must match.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command uses the caller's connection without a transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' Fill opens a closed connection for the read and closes it again
                        ' afterwards.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            ' Only the first matching row is kept.
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when no row matched.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row matching the LIKE filters, on the caller's connection. Returns Nothing when there
    ''' is no match.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrConfigOptions

        ' LIKE variant on the caller's connection.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "@ConfigKey" with "Db%" matches keys that start with Db.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command runs on the caller's connection, with no transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' Fill opens a closed connection itself and leaves an open one open.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when no row matched.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Row for one key on the caller's connection, or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDrConfigOptions

        ' A failure leaves scConnection as it was.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' Fill manages the connection only if it found it closed.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            ' If several rows share the key, the first one is kept.
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when the key is absent.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, read on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection) As clsDtConfigOptions

        ' A failure leaves the caller's connection as it was.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' If scConnection was closed, Fill opens and closes it around the read. If it
                    ' was open, it stays open.
                    saAdapter.Fill(dtConfigOptions)
                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, sorted by strOrderBy, on the caller's connection. Note that strOrderBy comes
    ''' first in this parameter list.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection) As clsDtConfigOptions

        ' The sort text is the first parameter, ahead of the connection.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' An empty sort text leaves a bare ORDER BY and the query fails.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            ' The command runs on the caller's connection, with no transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dtConfigOptions)
                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching the equality filters, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' A call with only a connection binds to GetDataTable(scConnection), not to this overload.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' Each name is checked first.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command runs on the caller's connection.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' An empty result gives an empty table with its columns.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered and sorted rows on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' Filtered and sorted rows on the caller's connection.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' The WHERE comes before the ORDER BY.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Example: "... WHERE [ConfigKey] = @ConfigKey ORDER BY [ConfigValue]".
            strSelect &= " ORDER BY " & strOrderBy

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' Rows arrive filtered and sorted.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' LIKE filter on the caller's connection.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "%" as a value matches every non-NULL value in that column.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' Fill manages the connection only if it found it closed.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered, sorted rows on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' LIKE filter and sort on the caller's connection.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values use LIKE. Other values use '='.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller supplies the wildcards in the value.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDtConfigOptions

        ' A failure leaves the caller's connection as it was.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' An absent key gives an empty table.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, sorted, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDtConfigOptions

        ' Key filter and sort on the caller's connection.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' The sort text follows the fixed WHERE.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey ORDER BY " & strOrderBy
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The key is passed as a parameter.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows arrive in the requested order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection) As clsDsConfigOptions

        ' Every row into a data set, read on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' Fill opens a closed connection for the read only.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, sorted, into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection) As clsDsConfigOptions

        ' The sort text comes first, ahead of the connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' An invalid sort text fails at Fill and is wrapped.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the server's order in the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching the equality filters into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' A call with only a connection binds to GetDataSet(scConnection).
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the data set's ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered and sorted rows into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' Filter and sort into a data set on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Appended last, after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the requested order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE filter into a data set on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller's wildcards in the value shape the match.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered, sorted rows into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE filter and sort into a data set on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values use LIKE. Other values use '='.
                If TypeOf (spParam.Value) Is String Then
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Key lookup into a data set on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' An absent key leaves the table empty.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, sorted, into a data set, on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Key filter and sort into a data set on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The sort text follows the fixed WHERE.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey ORDER BY " & strOrderBy
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The key is passed as a parameter.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the requested order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataSet(scConnection, strConfigKey), apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Same body as GetDataSet(scConnection, strConfigKey).
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' An absent key leaves the table empty.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetRecord.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataSet(scConnection, aspParams), apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' A call with only a connection comes here with an empty array and reads every row, since
        ' no GetRecord(scConnection) overload exists.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetRecord message.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataSetLike(scConnection, aspParams), apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE variant of GetRecord on the caller's connection.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller's wildcards shape the match.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' There is no transaction on this command.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the GetRecord message.
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row of the whole table, read inside stTransaction. It sees that transaction's
    ''' uncommitted changes, and Nothing is returned when the table is empty.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDrConfigOptions

        ' A failure leaves stTransaction and scConnection for the caller to handle.
        Try

            ' Nothing when the table has no rows.
            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' Every row is read before the first is taken.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' The command must carry the connection's active transaction, or SqlClient refuses to
            ' run it.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' A transaction exists only on an open connection, so Fill finds the
                        ' connection open and leaves it open.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            ' Only the first row is kept.
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' The row keeps its table reference after the Using ends.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The transaction is not rolled back here.
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row matching the equality filters, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrConfigOptions

        ' Filtered first-row read inside stTransaction.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            ' Conditions are appended below.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command must carry the transaction that is active on scConnection.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' The read sees the transaction's own uncommitted inserts and updates.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            ' Only the first matching row is kept.
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when no row matched.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' First row matching the LIKE filters, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrConfigOptions

        ' LIKE first-row read inside stTransaction.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' Example: "@ConfigKey" with "App%" matches keys that start with App.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' The connection is already open, so Fill leaves it open.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when no row matched.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Row for one key, read inside stTransaction, or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String) As clsDrConfigOptions

        ' Key lookup inside stTransaction.
        Try

            Dim drConfigOptions As clsDrConfigOptions = Nothing
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' A Nothing key fails the query, and the transaction is left to the caller.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtConfigOptions As New clsDtConfigOptions
                        ' Sees rows the transaction itself has changed.
                        saAdapter.Fill(dtConfigOptions)
                        If dtConfigOptions.Rows.Count > 0 Then
                            drConfigOptions = dtConfigOptions.Rows(0)
                        End If
                    End Using
                End Using

            End Using
            ' Nothing when the key is absent.
            Return drConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataRow: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDtConfigOptions

        ' Every row, read inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' Reads within the transaction's view of the table.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, sorted, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDtConfigOptions

        ' Sorted read inside stTransaction. The sort text comes first.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' An invalid sort text fails at Fill.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching the equality filters, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' Filtered read inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' An empty result gives an empty table.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered and sorted rows, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' Filtered and sorted read inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the requested order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' LIKE read inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller supplies the wildcards.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' Reads the transaction's view of the table.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered, sorted rows, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtConfigOptions

        ' LIKE filter and sort inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values use LIKE. Other values use '='.
                If TypeOf (spParam.Value) Is String Then
                    ' Patterns are passed as values.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String) As clsDtConfigOptions

        ' Key lookup into a table inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' An absent key gives an empty table.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key, sorted, read inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String) As clsDtConfigOptions

        ' Key filter and sort inside stTransaction.
        Try

            Dim dtConfigOptions As clsDtConfigOptions
            ' The sort text follows the fixed WHERE.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey ORDER BY " & strOrderBy
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The key is passed as a parameter.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dtConfigOptions = New clsDtConfigOptions
                    ' The rows keep the requested order.
                    saAdapter.Fill(dtConfigOptions)

                End Using
            End Using
            ' The caller owns the table.
            Return dtConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataTable: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDsConfigOptions

        ' Every row into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Every row, sorted, into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDsConfigOptions

        ' Sorted read into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' An invalid sort text fails at Fill.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] ORDER BY " & strOrderBy
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows matching the equality filters into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' Filtered read into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered and sorted rows into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' Filtered and sorted read into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the requested order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered rows into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE read into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller supplies the wildcards.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE-filtered, sorted rows into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE filter and sort into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' String values use LIKE. Other values use '='.
                If TypeOf (spParam.Value) Is String Then
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If
            ' Added after any WHERE.
            strSelect &= " ORDER BY " & strOrderBy

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows keep the server's order.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rows for one key into a data set, inside stTransaction.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Key lookup into a data set inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' An absent key leaves the table empty.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetDataSet: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataSet(scConnection, stTransaction, strConfigKey), apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String) As clsDsConfigOptions

        ' Same body as the transaction key overload of GetDataSet.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            ' The text is fixed, with one placeholder.
            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' A Nothing key fails the query.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' An absent key leaves the table empty.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as the filtered GetDataSet inside stTransaction, apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' Filtered GetRecord inside stTransaction. With no parameters it reads every row.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' One equality condition per parameter.
                lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataSetLike inside stTransaction, apart from the error message.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsConfigOptions

        ' LIKE variant of GetRecord inside stTransaction.
        Try

            Dim dsConfigOptions As clsDsConfigOptions
            Dim lstrColumns As New List(Of String)
            Dim spParam As SqlClient.SqlParameter

            Dim strSelect As String = "SELECT [ConfigKey], [ConfigValue], [ConfigDescription] FROM [ConfigOptions]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If

                ' The type of Value picks the operator.
                If TypeOf (spParam.Value) Is String Then
                    ' The caller's wildcards shape the match.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values use '='.
                    lstrColumns.Add("[" & spParam.ParameterName.Trim("@") & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrColumns.Count > 0 Then
                ' Joined with AND.
                strSelect &= " WHERE " & Join(lstrColumns.ToArray, " AND ")
            End If

            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strSelect, scConnection, stTransaction)

                ' The parameter objects stay attached to this command.
                scCommand.Parameters.AddRange(aspParams)

                Using saAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    dsConfigOptions = New clsDsConfigOptions
                    ' The rows go into the ConfigOptions table.
                    saAdapter.Fill(dsConfigOptions, "ConfigOptions")

                End Using

            End Using
            ' The caller owns the data set.
            Return dsConfigOptions

        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbConfigOptions.GetRecord: Error retrieving data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Function


    ''' <summary>
    ''' Deletes every row with this key on a connection of its own. A missing key deletes nothing
    ''' and raises no error.
    ''' </summary>
    Friend Shared Sub Delete(ByVal strConfigKey As String)

        ' Opening and deleting share this Try.
        Try

            ' This is an exact match on the key. There is no LIKE form of Delete.
            Dim strDelete As String = "DELETE FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)

                ' Opened here, and no transaction is used, so the delete commits immediately.
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strDelete, scConnection)

                    ' A Nothing key supplies no value, so the delete fails instead of removing
                    ' rows with a NULL key.
                    scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                    ' The deleted-row count is discarded, so zero deletions look the same as
                    ' success.
                    scCommand.ExecuteNonQuery()

                End Using

                ' Closed on success. The Using covers failures.
                scConnection.Close()

            End Using
        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the Delete message.
            Throw New ApplicationException("clsDbConfigOptions.Delete: Error deleting data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes on the caller's connection, which must already be open for ExecuteNonQuery and is
    ''' left open.
    ''' </summary>
    Friend Shared Sub Delete(ByVal scConnection As SqlClient.SqlConnection, ByVal strConfigKey As String)

        ' A failure leaves the caller's connection as it was.
        Try

            Dim strDelete As String = "DELETE FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' No transaction is attached. A pending transaction on the connection makes SqlClient
            ' refuse the command.
            Using scCommand As New SqlClient.SqlCommand(strDelete, scConnection)

                ' A Nothing key fails the delete.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                ' A closed connection throws here and is not opened.
                scCommand.ExecuteNonQuery()

            End Using
        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped with the Delete message.
            Throw New ApplicationException("clsDbConfigOptions.Delete: Error deleting data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes inside stTransaction; the row is gone for good only once the caller commits.
    ''' </summary>
    Friend Shared Sub Delete(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal strConfigKey As String)

        ' A failure leaves stTransaction for the caller to roll back.
        Try

            Dim strDelete As String = "DELETE FROM [ConfigOptions] WHERE [ConfigKey] = @ConfigKey"
            ' The command is enlisted in the caller's transaction.
            Using scCommand As New SqlClient.SqlCommand(strDelete, scConnection, stTransaction)

                ' A Nothing key fails the delete.
                scCommand.Parameters.AddWithValue("@ConfigKey", strConfigKey)

                ' A rollback by the caller restores the deleted rows.
                scCommand.ExecuteNonQuery()

            End Using
        Catch saEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped, and the transaction is not touched.
            Throw New ApplicationException("clsDbConfigOptions.Delete: Error deleting data from table ""ConfigOptions"": " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up a key in a table that is already loaded, with no database call. Returns "" when the
    ''' table is Nothing, no row matches, the value is NULL, or anything throws, for example a table
    ''' without ConfigKey or ConfigValue columns. A stored empty string therefore cannot be told
    ''' apart from a missing key.
    ''' </summary>
    Friend Shared Function GetConfigValue(ByVal dtConfigOption As DataTable, ByVal strConfigKey As String) As String

        ' "" is the default result for every path that finds no usable value.
        Dim strConfigValue As String = ""

        ' Every failure, including a filter expression that cannot be parsed, ends in the empty
        ' handler below, so the function itself never throws.
        Try
            ' A Nothing table gives "" without attempting the filter.
            If dtConfigOption IsNot Nothing Then
                ' Quotes are doubled for the filter expression, so key a'b becomes
                ' ConfigKey='a''b'. Matching follows dtConfigOption.CaseSensitive, which is False
                ' unless set, so keys that differ only in case match here.
                Dim pdrConfigOptions As DataRow() = dtConfigOption.Select("ConfigKey='" & Replace(strConfigKey, "'", "''") & "'")
                ' Example: with rows "A"/"1" and "B"/"2", key "B" gives one match and the result
                ' "2", while key "C" gives no match and "".
                If pdrConfigOptions.Length > 0 Then
                    ' Concatenating "" turns a DBNull ConfigValue into "". Only the first matching
                    ' row is read.
                    strConfigValue = pdrConfigOptions(0).Item("ConfigValue") & ""
                End If
            End If
        Catch ex As Exception
            ' Do nothing
        End Try

        ' Returns the found value, or "".
        Return strConfigValue

    End Function

    ''' <summary>
    ''' Typed table for ConfigOptions with a fixed three-column schema, and rows typed as
    ''' clsDrConfigOptions.
    ''' </summary>
    Friend Class clsDtConfigOptions
        Inherits TypedTableBase(Of clsDrConfigOptions)

        ''' <summary>
        ''' The column references are set by InitClass or InitVars, and the typed properties read
        ''' them directly instead of looking the columns up by name.
        ''' </summary>
        Private m_dcConfigKey As DataColumn
        Private m_dcConfigValue As DataColumn
        Private m_dcConfigDescription As DataColumn

        ''' <summary>
        ''' Raised after the base RowChanging handling, with the row already cast.
        ''' </summary>
        Public Event ConfigOptionsRowChanging As ConfigOptionsRowChangeEventHandler
        Public Event ConfigOptionsRowChanged As ConfigOptionsRowChangeEventHandler
        Public Event ConfigOptionsRowDeleting As ConfigOptionsRowChangeEventHandler
        Public Event ConfigOptionsRowDeleted As ConfigOptionsRowChangeEventHandler

        ''' <summary>
        ''' Handlers receive the typed row and its DataRowAction through
        ''' clsDtConfigOptionsRowChangeEventArgs.
        ''' </summary>
        Public Delegate Sub ConfigOptionsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtConfigOptionsRowChangeEventArgs)

        ''' <summary>
        ''' Used by CreateInstance and by every Fill in the outer class, so each new instance starts
        ''' with the three columns.
        ''' </summary>
        Public Sub New()
            ' The table name matches the one used when filling data sets. BeginInit and EndInit
            ' bracket the schema setup.
            Me.TableName = "ConfigOptions"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Creates no columns and calls neither InitClass nor InitVars, so only the table-level
        ''' settings come from the source table.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            ' The source table's name is taken as it stands, replacing the usual ConfigOptions.
            Me.TableName = table.TableName
            ' Each of these three checks reads table.DataSet, so the source table must belong to a
            ' DataSet; a standalone table fails here with a NullReferenceException. A setting is
            ' copied only where it differs from the DataSet's; otherwise this table keeps its own
            ' default.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without comparing them to the DataSet's.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Used when a serialized table is read back.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The base constructor restores the columns from the serialized data, but InitClass
            ' does not run on this path. The cached column fields are therefore looked up by name
            ' here. Without this they stay Nothing, and every typed accessor on the rows fails.
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Returns Nothing until InitClass or InitVars has set the field.
        ''' </summary>
        Public ReadOnly Property ConfigKeyColumn() As DataColumn
            Get
                Return Me.m_dcConfigKey
            End Get
        End Property

        Public ReadOnly Property ConfigValueColumn() As DataColumn
            Get
                Return Me.m_dcConfigValue
            End Get
        End Property

        Public ReadOnly Property ConfigDescriptionColumn() As DataColumn
            Get
                Return Me.m_dcConfigDescription
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count also counts rows marked Deleted that have not yet been accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                ' Example: after three adds and one Delete on an unchanged row, this still returns
                ' 3 until AcceptChanges runs.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrConfigOptions
            Get
                ' Indexes straight into Rows, Deleted rows included. An index outside 0 to Count -
                ' 1 throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), clsDrConfigOptions)
            End Get
        End Property

        ''' <summary>
        ''' Adds a prepared row as it stands, so ConfigKey must already be set, or the non-null rule
        ''' refuses it.
        ''' </summary>
        Public Overloads Sub AddConfigOptionsRow(ByVal row As clsDrConfigOptions)
            ' The row must come from NewConfigOptionsRow of this same table. A row that belongs to
            ' another table is refused with ArgumentException.
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddConfigOptionsRow(ByVal ConfigKey As String, ByVal ConfigValue As String, ByVal ConfigDescription As String) As clsDrConfigOptions
            ' NewRow goes through NewRowFromBuilder, so this cast always succeeds.
            Dim drConfigOptions As clsDrConfigOptions = CType(Me.NewRow, clsDrConfigOptions)
            ' The ItemArray order must match the column order from InitClass: key, value,
            ' description. A Nothing ConfigKey is refused by Rows.Add, because that column
            ' disallows nulls.
            Dim aobjValues() As Object = New Object() {ConfigKey, ConfigValue, ConfigDescription}
            ' ItemArray converts each value to the column type. Nothing values for value and
            ' description become DBNull.
            drConfigOptions.ItemArray = aobjValues
            ' The row is added and validated here, and the same row is returned to the caller.
            Me.Rows.Add(drConfigOptions)
            Return drConfigOptions
        End Function

        ''' <summary>
        ''' The clone has the same columns but no rows.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The base Clone calls CreateInstance, so the copy is a clsDtConfigOptions and this
            ' cast holds.
            Dim dtClone As clsDtConfigOptions = CType(MyBase.Clone, clsDtConfigOptions)
            ' The base Clone builds the schema of the copy itself. The column fields are looked up
            ' again by name so that the typed properties of the clone refer to the clone's own
            ' columns.
            dtClone.InitVars()
            ' The returned clone's typed properties point at its own columns.
            Return dtClone
        End Function

        ''' <summary>
        ''' Without this override the base class would create a plain DataTable, and the casts in
        ''' Clone would fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this whenever it needs a fresh table, for example in Clone or
            ' Copy, so copies keep this typed class.
            Return New clsDtConfigOptions()
        End Function

        ''' <summary>
        ''' Columns("name") returns Nothing for a missing column, so a table without these columns
        ''' leaves the fields Nothing without raising an error.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_dcConfigKey = Me.Columns("ConfigKey")
            Me.m_dcConfigValue = Me.Columns("ConfigValue")
            Me.m_dcConfigDescription = Me.Columns("ConfigDescription")
        End Sub

        ''' <summary>
        ''' The Add order fixes the column ordinals: ConfigKey 0, ConfigValue 1, ConfigDescription
        ''' 2. The ItemArray in AddConfigOptionsRow relies on this order.
        ''' </summary>
        Private Sub InitClass()
            ' MappingType.Element makes the column serialize as an XML element, and the Nothing
            ' expression means the column holds stored values, not computed ones.
            Me.m_dcConfigKey = New DataColumn("ConfigKey", GetType(String), Nothing, MappingType.Element)
            ' ConfigKey is the only column that disallows nulls; ConfigValue and ConfigDescription
            ' may hold DBNull.
            Me.m_dcConfigKey.AllowDBNull = False
            Me.Columns.Add(Me.m_dcConfigKey)
            ' The three columns are all String, matching the NVarChar parameters used for writes.
            Me.m_dcConfigValue = New DataColumn("ConfigValue", GetType(String), Nothing, MappingType.Element)
            Me.m_dcConfigValue.AllowDBNull = True
            Me.Columns.Add(Me.m_dcConfigValue)
            Me.m_dcConfigDescription = New DataColumn("ConfigDescription", GetType(String), Nothing, MappingType.Element)
            Me.m_dcConfigDescription.AllowDBNull = True
            Me.Columns.Add(Me.m_dcConfigDescription)
        End Sub

        ''' <summary>
        ''' The row is detached: it belongs to this table but is not in Rows until
        ''' AddConfigOptionsRow adds it.
        ''' </summary>
        Public Function NewConfigOptionsRow() As clsDrConfigOptions
            Return CType(Me.NewRow, clsDrConfigOptions)
        End Function

        ''' <summary>
        ''' Called by the base class each time it needs a new row, including during Fill.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table creates is a clsDrConfigOptions. The casts in Item,
            ' AddConfigOptionsRow, NewConfigOptionsRow, the row events and the outer GetDataRow
            ' methods all rely on this.
            Return New clsDrConfigOptions(builder)
        End Function

        ''' <summary>
        ''' The base class uses this type when it builds row arrays, so the arrays that Select
        ''' returns hold clsDrConfigOptions elements.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrConfigOptions)
        End Function

        ''' <summary>
        ''' Example: Rows.Add raises this with DataRowAction.Add, and AcceptChanges raises it with
        ''' DataRowAction.Commit.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs first, then the typed event, with the row cast to
            ' clsDrConfigOptions and e.Action passed through.
            RaiseEvent ConfigOptionsRowChanged(Me, New clsDtConfigOptionsRowChangeEventArgs(CType(e.Row, clsDrConfigOptions), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before a change is applied. A handler that throws here stops the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ConfigOptionsRowChanging(Me, New clsDtConfigOptionsRowChangeEventArgs(CType(e.Row, clsDrConfigOptions), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after Delete has marked the row Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ConfigOptionsRowDeleted(Me, New clsDtConfigOptionsRowChangeEventArgs(CType(e.Row, clsDrConfigOptions), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ConfigOptionsRowDeleting(Me, New clsDtConfigOptionsRowChangeEventArgs(CType(e.Row, clsDrConfigOptions), e.Action))
        End Sub

        ''' <summary>
        ''' A row that is not in this table raises an exception from Rows.Remove.
        ''' </summary>
        Public Sub RemoveConfigOptionsRow(ByVal row As clsDrConfigOptions)
            ' Removes the row outright instead of marking it Deleted, so no deletion is left among
            ' the table's changes.
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row whose properties read the columns cached by its table.
    ''' </summary>
    Friend Class clsDrConfigOptions
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor and used by every property to reach the cached columns.
        ''' </summary>
        Private m_dtConfigOptions As clsDtConfigOptions

        ''' <summary>
        ''' Created only through NewRowFromBuilder, never by callers directly.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor binds the row to its table, so Me.Table is already set on the
            ' next line.
            MyBase.New(rb)
            ' The table reference is cached once, because the builder always binds the row to the
            ' table that created it.
            Me.m_dtConfigOptions = CType(Me.Table, clsDtConfigOptions)
        End Sub

        ''' <summary>
        ''' There is no Try here. A new row whose key has not been set still holds DBNull, and CStr
        ''' then throws InvalidCastException unwrapped.
        ''' </summary>
        Public Property ConfigKey() As String
            Get
                Return CStr(Me(Me.m_dtConfigOptions.ConfigKeyColumn))
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing stores DBNull, which the ConfigKey column refuses once the row
                ' is in the table.
                Me(Me.m_dtConfigOptions.ConfigKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter throws when the column holds NULL, so reading it is only valid when
        ''' IsConfigValueNull is False.
        ''' </summary>
        Public Property ConfigValue() As String
            Get
                Try
                    ' CStr throws InvalidCastException on DBNull, and that is rethrown as
                    ' StrongTypingException. Call IsConfigValueNull first when NULL is possible.
                    Return CStr(Me(Me.m_dtConfigOptions.ConfigValueColumn))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ConfigValue' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing stores DBNull, the same as SetConfigValueNull.
                Me(Me.m_dtConfigOptions.ConfigValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True only for DBNull. An empty string stored in the column counts as not null.
        ''' </summary>
        Public Function IsConfigValueNull() As Boolean
            Return Me.IsNull(Me.m_dtConfigOptions.ConfigValueColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull, which the ConfigValue column accepts because it allows nulls.
        ''' </summary>
        Public Sub SetConfigValueNull()
            Me(Me.m_dtConfigOptions.ConfigValueColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Like ConfigValue, reading a NULL description throws StrongTypingException.
        ''' </summary>
        Public Property ConfigDescription() As String
            Get
                Try
                    ' As with ConfigValue, DBNull surfaces as StrongTypingException; check
                    ' IsConfigDescriptionNull first.
                    Return CStr(Me(Me.m_dtConfigOptions.ConfigDescriptionColumn))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ConfigDescription' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing stores DBNull.
                Me(Me.m_dtConfigOptions.ConfigDescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True only for DBNull. An empty string counts as not null.
        ''' </summary>
        Public Function IsConfigDescriptionNull() As Boolean
            Return Me.IsNull(Me.m_dtConfigOptions.ConfigDescriptionColumn)
        End Function

        ''' <summary>
        ''' Allowed because ConfigDescription accepts nulls.
        ''' </summary>
        Public Sub SetConfigDescriptionNull()
            Me(Me.m_dtConfigOptions.ConfigDescriptionColumn) = Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Carries the typed row and its DataRowAction for the four ConfigOptions row events.
    ''' </summary>
    Friend Class clsDtConfigOptionsRowChangeEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Set once in the constructor and exposed read-only.
        ''' </summary>
        Private eventRow As clsDrConfigOptions
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Built by the table's four On... overrides, with the row already cast to
        ''' clsDrConfigOptions.
        ''' </summary>
        Public Sub New(ByVal row As clsDrConfigOptions, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' This is the same row object the table holds, so changes made through it affect that
        ''' table.
        ''' </summary>
        Public ReadOnly Property Row() As clsDrConfigOptions
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells a handler which operation raised the event, such as Add, Change, Delete or Commit.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
