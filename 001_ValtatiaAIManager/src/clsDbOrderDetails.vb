Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Valtatia.AI.API

Partial Friend NotInheritable Class clsDbOrderDetails

    ''' <summary>
    ''' Inserts one order line under a freshly generated ID, on a connection it opens and closes
    ''' itself. The ID is returned only when the insert succeeded; on any failure an exception is
    ''' thrown instead.
    ''' </summary>
    Friend Shared Function Insert(ByVal guidOrderID As Nullable(Of Guid),
                                  ByVal strOrderNumber As String,
                                  ByVal guidItemID As Nullable(Of Guid),
                                  ByVal strItemNumber As String,
                                  ByVal strItemName As String,
                                  ByVal decQty As Nullable(Of Decimal),
                                  ByVal dtDateCreated As Nullable(Of DateTime)) As Guid

        ' strSQLCmd holds the statement text. Every @name in it must have a parameter of the same
        ' name added to the command below, because SqlClient matches parameters by name, not by
        ' position.
        Dim strSQLCmd As String
        ' guidID starts as Guid.Empty until NewGuid assigns it. It is returned only after
        ' ExecuteNonQuery succeeds, because both Catch blocks rethrow.
        Dim guidID As Guid

        ' Building the statement, opening the connection and running the insert all sit inside
        ' this Try. A failure to open the connection is therefore wrapped the same way as a
        ' failure of the insert itself.
        Try

            ' All eight columns are named in the column list, and each pairs with the VALUES entry
            ' in the same position. A Nothing argument therefore stores an explicit NULL instead
            ' of any default the column may have.
            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            ' The ID is generated on the client before the insert, so it can be returned without
            ' reading it back from the server.
            guidID = Guid.NewGuid

            ' A new connection object is built from g_strConnectionString on every call. Unless
            ' the connection string turns pooling off, SqlClient's Open and Close borrow and
            ' return a pooled physical connection instead of logging in each time.
            Using scConnection As New SqlConnection(g_strConnectionString)

                ' Open runs before any parameter is built, so a login or network failure stops the
                ' call before the server sees the statement. The general Catch wraps that failure.
                scConnection.Open()

                ' The command is disposed at its End Using, before the connection is closed.
                Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                    ' @ID is the only parameter here that can never be NULL, because guidID is a
                    ' plain Guid and not a Nullable.
                    scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                    ' SqlClient treats a parameter whose Value is Nothing as not supplied, and the
                    ' command then fails. An empty Nullable is therefore sent as DBNull.Value to
                    ' store NULL. For strings only Nothing becomes NULL; an empty string is stored
                    ' as an empty string.
                    If Not guidOrderID.HasValue Then
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        ' When HasValue is True, assigning the Nullable to the Object-typed Value
                        ' boxes the underlying Guid, so the parameter carries a plain Guid.
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                    End If
                    If strOrderNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' No size is given for NVarChar, so SqlClient sizes the parameter from the
                        ' string it is handed.
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                    End If
                    If Not guidItemID.HasValue Then
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If
                    If strItemNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If
                    If strItemName Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If
                    If Not decQty.HasValue Then
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        ' Example: decQty = 2.5D has a value and is sent as 2.5. An empty decQty
                        ' stores NULL, not zero.
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If
                    If Not dtDateCreated.HasValue Then
                        ' An empty dtDateCreated stores NULL in DateCreated. No current time is
                        ' filled in here.
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' SQL Server datetime holds 1753-01-01 through 9999-12-31 at roughly 1/300
                        ' second precision. An earlier value such as DateTime.MinValue makes the
                        ' insert fail, and 23:59:59.999 is stored as midnight of the next day.
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    ' The affected-row count returned by ExecuteNonQuery is ignored. Success is
                    ' judged only by the absence of an exception.
                    scSQLCmd.ExecuteNonQuery()

                End Using

                ' Close runs only on the success path. If anything above throws, End Using still
                ' disposes the connection, and disposing closes it.
                scConnection.Close()

            End Using

        Catch ex As Threading.ThreadAbortException

            ' This handler must stay above the general one, because VB takes the first matching
            ' Catch. It lets a thread abort propagate as itself instead of being wrapped in
            ' ApplicationException.
            Throw

        Catch ex As Exception

            ' Every other failure, including SqlException, is wrapped in ApplicationException with
            ' the original kept as InnerException. Callers that need the SQL error number must
            ' look there.
            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try

        ' This line is reached only when the insert ran without an exception, so the caller never
        ' receives an ID for a row that was not written.
        Insert = guidID

    End Function

    ''' <summary>
    ''' Same as the overload above, but the caller's ID is written unchanged. Nothing here checks
    ''' whether a row with that ID already exists.
    ''' </summary>
    Friend Shared Sub Insert(ByVal guidID As Guid,
                             ByVal guidOrderID As Nullable(Of Guid),
                             ByVal strOrderNumber As String,
                             ByVal guidItemID As Nullable(Of Guid),
                             ByVal strItemNumber As String,
                             ByVal strItemName As String,
                             ByVal decQty As Nullable(Of Decimal),
                             ByVal dtDateCreated As Nullable(Of DateTime))

        ' There is no local ID here, because the caller already holds the key it passes in.
        ' Nothing is returned.
        Dim strSQLCmd As String

        Try

            ' The statement text is the same as in the overload that generates the ID. Only the
            ' source of @ID differs.
            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            ' The connection is opened and disposed inside this call, as in the generating
            ' overload, so nothing stays open afterwards, whether the call succeeds or fails.
            Using scConnection As New SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                    ' guidID may be any Guid, including Guid.Empty, because nothing here rejects a
                    ' value. If the table refuses a duplicate or otherwise invalid ID, that
                    ' refusal arrives as a SqlException wrapped in ApplicationException.
                    scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                    If Not guidOrderID.HasValue Then
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                    End If
                    If strOrderNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                    End If
                    If Not guidItemID.HasValue Then
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If
                    If strItemNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If
                    If strItemName Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If
                    If Not decQty.HasValue Then
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        ' Example: decQty = 0D has a value and is stored as 0. Only an empty
                        ' Nullable stores NULL.
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If
                    If Not dtDateCreated.HasValue Then
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    ' No transaction is attached on this private connection. Under SQL Server's
                    ' default autocommit mode, the row is committed as soon as this statement
                    ' completes.
                    scSQLCmd.ExecuteNonQuery()

                End Using

                scConnection.Close()

            End Using

        Catch ex As Threading.ThreadAbortException

            ' A bare Throw rethrows the abort with its original stack trace, which Throw ex would
            ' not keep.
            Throw

        Catch ex As Exception

            ' The wrapped message reads "clsDbOrderDetails.Insert: Error inserting record to table
            ' "OrderDetails": " followed by the inner message. All six Insert overloads use this
            ' same text, so the message alone does not show which overload failed.
            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Uses the caller's connection, which must already be open; this method never opens, closes or
    ''' disposes it. No transaction is attached to the command, so SqlClient refuses to run it while
    ''' a transaction is active on this connection. In that case use the overload that takes a
    ''' SqlTransaction.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As SqlConnection,
                                  ByVal guidOrderID As Nullable(Of Guid),
                                  ByVal strOrderNumber As String,
                                  ByVal guidItemID As Nullable(Of Guid),
                                  ByVal strItemNumber As String,
                                  ByVal strItemName As String,
                                  ByVal decQty As Nullable(Of Decimal),
                                  ByVal dtDateCreated As Nullable(Of DateTime)) As Guid

        Dim strSQLCmd As String
        Dim guidID As Guid

        ' No connection is created in this method, so the Try covers only building and running the
        ' command. A Nothing, closed or broken scConnection makes ExecuteNonQuery throw, and that
        ' exception is wrapped like any other.
        Try

            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            ' The ID is created before the command so it can be bound as @ID and returned
            ' afterwards. Each call produces a new random Guid, so retrying a failed call with the
            ' same arguments inserts under a different ID.
            guidID = Guid.NewGuid

            ' Only the command is disposed at End Using. scConnection stays open for the caller's
            ' next statement.
            Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                If Not guidOrderID.HasValue Then
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If
                If strOrderNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If Not guidItemID.HasValue Then
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If
                If strItemNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If
                If strItemName Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If
                If Not decQty.HasValue Then
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If
                If Not dtDateCreated.HasValue Then
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' No transaction is passed, so under SQL Server's default autocommit mode the row
                ' is committed when this statement completes, whatever the caller does afterwards.
                scSQLCmd.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try

        Insert = guidID

    End Function

    ''' <summary>
    ''' Caller-supplied ID on the caller's open connection; the ownership and transaction rules of
    ''' the overload above apply.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection,
                             ByVal guidID As Guid,
                             ByVal guidOrderID As Nullable(Of Guid),
                             ByVal strOrderNumber As String,
                             ByVal guidItemID As Nullable(Of Guid),
                             ByVal strItemNumber As String,
                             ByVal strItemName As String,
                             ByVal decQty As Nullable(Of Decimal),
                             ByVal dtDateCreated As Nullable(Of DateTime))

        Dim strSQLCmd As String

        Try

            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                ' The caller picks the ID, so calling this twice with the same guidID attempts the
                ' same key twice. Whether the second attempt fails depends on constraints on [ID].
                ' Any failure surfaces as a wrapped exception.
                scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                If Not guidOrderID.HasValue Then
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If
                If strOrderNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If Not guidItemID.HasValue Then
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If
                If strItemNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If
                If strItemName Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If
                If Not decQty.HasValue Then
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If
                If Not dtDateCreated.HasValue Then
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' With no transaction attached, the caller has nothing to commit after this
                ' returns.
                scSQLCmd.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' Neither Catch closes or resets the caller's connection. It is left as the failed
            ' statement left it and can be used again if the error did not break it.
            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Runs inside the caller's transaction, which must belong to scConnection. Commit and rollback
    ''' stay with the caller, and nothing is rolled back here on failure. The returned ID is durable
    ''' only after the caller commits.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As SqlConnection,
                                  ByVal stTransaction As SqlTransaction,
                                  ByVal guidOrderID As Nullable(Of Guid),
                                  ByVal strOrderNumber As String,
                                  ByVal guidItemID As Nullable(Of Guid),
                                  ByVal strItemNumber As String,
                                  ByVal strItemName As String,
                                  ByVal decQty As Nullable(Of Decimal),
                                  ByVal dtDateCreated As Nullable(Of DateTime)) As Guid

        Dim strSQLCmd As String
        Dim guidID As Guid

        Try

            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            ' The ID is fixed before execution. If the caller later rolls back, the returned Guid
            ' names a row that no longer exists.
            guidID = Guid.NewGuid

            ' The transaction has to be set on the command itself. Being open on the connection is
            ' not enough for SqlClient to execute it.
            Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection, stTransaction)

                scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                If Not guidOrderID.HasValue Then
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If
                If strOrderNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If Not guidItemID.HasValue Then
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If
                If strItemNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If
                If strItemName Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If
                If Not decQty.HasValue Then
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If
                If Not dtDateCreated.HasValue Then
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' Neither Catch touches stTransaction. After a failure here, the caller still
                ' decides whether to roll back, and the caller must find out whether the server
                ' has already ended the transaction.
                scSQLCmd.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try

        ' At this point the row exists only inside the caller's uncommitted transaction. Whether
        ' other connections can see it depends on their isolation level.
        Insert = guidID

    End Function

    ''' <summary>
    ''' Caller-supplied ID inside the caller's transaction; the rules of the overload above apply.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection,
                             ByVal stTransaction As SqlTransaction,
                             ByVal guidID As Guid,
                             ByVal guidOrderID As Nullable(Of Guid),
                             ByVal strOrderNumber As String,
                             ByVal guidItemID As Nullable(Of Guid),
                             ByVal strItemNumber As String,
                             ByVal strItemName As String,
                             ByVal decQty As Nullable(Of Decimal),
                             ByVal dtDateCreated As Nullable(Of DateTime))

        Dim strSQLCmd As String

        Try

            strSQLCmd = "INSERT INTO [OrderDetails] ([ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated])" +
                        " VALUES (@ID, @OrderID, @OrderNumber, @ItemID, @ItemNumber, @ItemName, @Qty, @DateCreated)"

            ' If stTransaction is Nothing, SqlClient runs the command with no transaction, so it
            ' behaves like the connection-only overload. If the transaction belongs to a different
            ' connection or has already completed, ExecuteNonQuery throws, and the exception is
            ' wrapped.
            Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection, stTransaction)

                scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                If Not guidOrderID.HasValue Then
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If
                If strOrderNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If Not guidItemID.HasValue Then
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If
                If strItemNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If
                If strItemName Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If
                If Not decQty.HasValue Then
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If
                If Not dtDateCreated.HasValue Then
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                scSQLCmd.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrderDetails.Insert: Error inserting record to table ""OrderDetails"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every column of the row with ID guidID on its own connection. A Nothing argument
    ''' sets that column to NULL rather than leaving it unchanged; to change only some columns, use
    ''' the ParamArray overload.
    ''' </summary>
    Friend Shared Sub Update(ByVal guidID As Guid,
                             ByVal guidOrderID As Nullable(Of Guid),
                             ByVal strOrderNumber As String,
                             ByVal guidItemID As Nullable(Of Guid),
                             ByVal strItemNumber As String,
                             ByVal strItemName As String,
                             ByVal decQty As Nullable(Of Decimal),
                             ByVal dtDateCreated As Nullable(Of DateTime))

        Dim strSQLCmd As String

        Try

            ' Every column except [ID] is assigned, so any column the caller does not want to
            ' change must be passed back with its current value. [ID] is never written; it is only
            ' matched in the WHERE clause.
            strSQLCmd = "UPDATE [OrderDetails] SET" +
                        " [OrderID] = @OrderID," +
                        " [OrderNumber] = @OrderNumber," +
                        " [ItemID] = @ItemID," +
                        " [ItemNumber] = @ItemNumber," +
                        " [ItemName] = @ItemName," +
                        " [Qty] = @Qty," +
                        " [DateCreated] = @DateCreated" +
                        " WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)

                ' The connection opens after the statement text is built but before any parameter
                ' is added. A connection failure therefore leaves the row untouched.
                scConnection.Open()

                Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                    ' Here @ID appears only in the WHERE clause, so it selects the row and is
                    ' never written to it.
                    scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                    If Not guidOrderID.HasValue Then
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                    End If
                    If strOrderNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                    End If
                    If Not guidItemID.HasValue Then
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If
                    If strItemNumber Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If
                    If strItemName Is Nothing Then
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If
                    If Not decQty.HasValue Then
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If
                    If Not dtDateCreated.HasValue Then
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' A DateCreated outside the datetime range makes the whole statement fail.
                        ' Because a single statement is atomic, none of the other columns change
                        ' either.
                        scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    ' The affected-row count is discarded. An ID that matches no row completes
                    ' without error and changes nothing.
                    scSQLCmd.ExecuteNonQuery()

                End Using

                scConnection.Close()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' Update failures use their own prefix, so a logged message shows whether an insert or
            ' an update failed, though not which overload.
            Throw New ApplicationException("clsDbOrderDetails.Update: Error updating record in table ""OrderDetails"": " & ex.Message, ex)

        End Try

    End Sub

    Friend Shared Sub Update(ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlParameter)

        Dim strSQLCmd As String
        ' asColList collects one "[column] = @parameter" fragment for each element of aspParams,
        ' in order. The fragments are later joined into the SET list.
        Dim asColList As New List(Of String)

        Try

            ' A Nothing element, or Nothing passed in place of the whole array, throws a
            ' NullReferenceException here, and the general Catch wraps it. Calling with no
            ' parameters gives an empty array instead, which passes through this loop.
            For Each spParam In aspParams

                ' Avoiding SQL injection via param name (param value uses SqlClient param and is safe)
                If Not spParam.ParameterName.StartsWith("@") Then
                    ' Validation errors thrown here are caught by the general handler below and
                    ' reach the caller wrapped in the Update ApplicationException. This happens
                    ' before any connection is opened.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' Parameter names are pasted into the SQL text, so after the leading '@' only word
                ' characters, '@', '$' and '#' are accepted. Excluding ']' is what keeps the
                ' bracket quoting around the column name from being closed early. The StartsWith
                ' test above only gives a clearer message, since this pattern already requires the
                ' leading '@'.
                If Not Regex.IsMatch(spParam.ParameterName, "^@[\w@$#]+$") Then
                    ' Examples: "@Item Name" and "@Qty]" are rejected, while "@Item_Name" passes.
                    ' TrimStart removes every leading '@', so "@@Qty", which the pattern accepts,
                    ' maps to column [Qty] while the parameter keeps the name @@Qty.
                    Throw New ApplicationException("Parameter name contains invalid characters. Parameter: " & spParam.ParameterName)
                End If

                ' Compose column to param mapping
                asColList.Add("[" & spParam.ParameterName.TrimStart("@"c) & "] = " & spParam.ParameterName)

            Next

            ' Column pairs keep the order of aspParams. Example: @Qty and @ItemName give "UPDATE
            ' [OrderDetails] SET [Qty] = @Qty, [ItemName] = @ItemName WHERE [ID] = @ID". With no
            ' parameters the SET list is empty and the statement fails when executed, so at least
            ' one parameter is required.
            strSQLCmd = "UPDATE [OrderDetails] SET " & String.Join(", ", asColList.ToArray) & " WHERE [ID] = @ID"

            ' Nothing here checks that a named column exists. An unknown column fails only when
            ' the server compiles the statement during ExecuteNonQuery, after this connection has
            ' opened.
            Using scConnection As New SqlConnection(g_strConnectionString)

                scConnection.Open()

                Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                    ' @ID is added first and the caller's parameters after it. Order does not
                    ' matter to SqlClient, which matches by name. Each column may appear only once
                    ' in aspParams, because a repeated name would assign the same column twice in
                    ' the SET list.
                    scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                    ' The caller's SqlParameter objects join this command's collection. A
                    ' SqlParameter can belong to only one collection, so the same instances cannot
                    ' be added to another command afterwards.
                    scSQLCmd.Parameters.AddRange(aspParams)

                    ' Only the named columns change. Example: a single @Qty parameter with Value 3
                    ' sets Qty to 3 and leaves OrderNumber, ItemName and the other columns as they
                    ' were. To set a column to NULL this way, that parameter's Value must be
                    ' DBNull.Value.
                    scSQLCmd.ExecuteNonQuery()

                End Using

                scConnection.Close()

            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' A name that fails validation ends up with a layered message: the Update prefix
            ' followed by the text of the ApplicationException thrown in the loop. That inner
            ' exception is also kept as InnerException.
            Throw New ApplicationException("clsDbOrderDetails.Update: Error updating record in table ""OrderDetails"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Full-row update on the caller's connection, which must be open and is left open. As with the
    ''' Insert overloads without a transaction, it cannot run while a transaction is active on that
    ''' connection.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection,
                             ByVal guidID As Guid,
                             ByVal guidOrderID As Nullable(Of Guid),
                             ByVal strOrderNumber As String,
                             ByVal guidItemID As Nullable(Of Guid),
                             ByVal strItemNumber As String,
                             ByVal strItemName As String,
                             ByVal decQty As Nullable(Of Decimal),
                             ByVal dtDateCreated As Nullable(Of DateTime))

        Dim strSQLCmd As String

        Try

            ' This is the same full-row SET list as the Update that opens its own connection: all
            ' seven non-key columns are rewritten and [ID] is only matched.
            strSQLCmd = "UPDATE [OrderDetails] SET" +
                        " [OrderID] = @OrderID," +
                        " [OrderNumber] = @OrderNumber," +
                        " [ItemID] = @ItemID," +
                        " [ItemNumber] = @ItemNumber," +
                        " [ItemName] = @ItemName," +
                        " [Qty] = @Qty," +
                        " [DateCreated] = @DateCreated" +
                        " WHERE [ID] = @ID"

            ' scConnection is used as given. A Nothing or closed connection is reported when
            ' ExecuteNonQuery runs and is wrapped in the Update ApplicationException.
            Using scSQLCmd As New SqlCommand(strSQLCmd, scConnection)

                scSQLCmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                If Not guidOrderID.HasValue Then
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If
                If strOrderNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If Not guidItemID.HasValue Then
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If
                If strItemNumber Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If
                If strItemName Is Nothing Then
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If
                If Not decQty.HasValue Then
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scSQLCmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If
                If Not dtDateCreated.HasValue Then
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' Example: New DateTime(1700, 1, 1) is below the datetime range, so the
                    ' statement fails and no column of the row changes.
                    scSQLCmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' A missing row is not reported here either: zero affected rows raise no error.
                scSQLCmd.ExecuteNonQuery()

            End Using


        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrderDetails.Update: Error updating record in table ""OrderDetails"": " & ex.Message, ex)

        End Try

    End Sub

End Class
