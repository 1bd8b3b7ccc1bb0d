' Reads nothing and writes rows of the StocktakeDetails table through parameterized SqlClient
' commands: Insert overloads add one row, and Update overloads change one row found by its ID.
' Every method maps an argument with no value (Nothing, or an empty Nullable) to DBNull, runs one
' ExecuteNonQuery, lets ThreadAbortException pass through untouched and wraps any other failure in
' an ApplicationException naming the method. The overloads differ in who owns the connection:
' those without a connection argument open and dispose their own from g_strConnectionString, while
' the others run on a caller's open connection and, where given, a caller's transaction. The
' Insert functions create the new ID themselves and return it, and the Insert subs store an ID the
' caller supplies.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbStocktakeDetails


#Region "Insert"


    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <returns>
    ''' Return new record ID.
    ''' </returns>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Function Insert( _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?) As Guid

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        ' Declared outside the Try so it is still in scope for the Return after End Try.
        Dim guidResult As Guid

        Try

            ' The key is generated on the client before any connection is made, so the returned
            ' value is known without reading the row back; for example, a caller can use it
            ' straight away as a foreign key for related rows.
            guidResult = Guid.NewGuid()

            ' This overload owns its connection: it is opened here and disposed at End Using, so
            ' each call is a separate connection and cannot share a transaction with other calls.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection)

                    ' The ID is a non-nullable Guid, so this parameter always carries a value,
                    ' unlike the columns below.
                    scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidResult

                    ' SqlClient treats a parameter whose Value is Nothing as not supplied and the
                    ' command fails, so a missing value has to be sent as DBNull.Value to store
                    ' NULL; when HasValue is True the boxed Guid itself is passed.
                    If Not guidStocktakeID.HasValue Then
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                    End If

                    If Not guidItemID.HasValue Then
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If

                    ' Only Nothing becomes NULL; an empty string is not Nothing, so it is stored
                    ' as an empty NVarChar value rather than NULL.
                    If strItemNumber Is Nothing Then
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If

                    If strItemName Is Nothing Then
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If

                    ' No precision or scale is set on the parameter, so SqlClient derives them
                    ' from the value passed; whether the value fits is decided by the column
                    ' definition when the statement runs.
                    If Not decQty.HasValue Then
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If

                    ' A Boolean True is sent as bit 1 and False as bit 0; an empty Nullable stores
                    ' NULL, which is a third state distinct from False.
                    If Not blnIsUploaded.HasValue Then
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                    End If

                    ' SqlDbType.DateTime only accepts dates from the year 1753 onwards, so an
                    ' earlier Date such as Date.MinValue fails at execution and comes back as the
                    ' wrapped ApplicationException below.
                    If Not dtDateCreated.HasValue Then
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    If Not dtDateUploaded.HasValue Then
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                    End If

                    ' The affected-row count is discarded; any rejection by the server, such as a
                    ' constraint violation, arrives as a SqlException and is wrapped by the Catch
                    ' below.
                    scCommand.ExecuteNonQuery()
                End Using

                ' On the success path the connection is closed here; if an exception is raised
                ' first, this line is skipped and disposal at End Using closes it instead.
                scConnection.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            ' A bare Throw re-raises the same exception with its stack intact, so thread aborts
            ' are not disguised as data errors by the general Catch that follows.
            Throw
        Catch ex As Exception
            ' The original exception is kept as InnerException, so the SqlException details stay
            ' reachable while the message gains a prefix naming the method and the table.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

        ' Reached only when the insert succeeded; on failure the method throws and no ID is
        ' returned.
        Return guidResult

    End Function

    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Sub Insert( _
        ByVal guidID As Guid, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?)

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        Try

            ' This overload is like the generating one but stores the caller's guidID, so choosing
            ' a unique key is up to the caller; it also returns nothing, since the caller already
            ' holds the key.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection)

                    ' guidID is written exactly as given; nothing here checks it against existing
                    ' rows, so any conflict is reported by the server at ExecuteNonQuery.
                    scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                    If Not guidStocktakeID.HasValue Then
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                    End If

                    If Not guidItemID.HasValue Then
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If

                    If strItemNumber Is Nothing Then
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If

                    If strItemName Is Nothing Then
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If

                    If Not decQty.HasValue Then
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If

                    If Not blnIsUploaded.HasValue Then
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                    End If

                    If Not dtDateCreated.HasValue Then
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    If Not dtDateUploaded.HasValue Then
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                    End If

                    ' As in the other overloads, a server-side rejection is a SqlException that is
                    ' wrapped below.
                    scCommand.ExecuteNonQuery()
                End Using

                ' The explicit close only runs on success; End Using disposes the connection on
                ' every path.
                scConnection.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message says Insert for every overload, so the stack trace, not the text, tells
            ' which overload failed.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Function Insert( _
        ByVal scConnection As SqlConnection, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?) As Guid

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        ' Declared before the Try so the Return after End Try can see it.
        Dim guidResult As Guid

        Try

            ' The ID is generated here as in the first overload, but the caller's connection is
            ' used instead of a new one.
            guidResult = Guid.NewGuid()

            ' The caller owns scConnection: it must already be Open, because ExecuteNonQuery on a
            ' closed connection throws. This method neither opens, closes nor disposes it, so
            ' several inserts can reuse one connection.
            Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection)

                ' The generated ID is bound the same way as in the self-connecting overload.
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidResult

                If Not guidStocktakeID.HasValue Then
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                End If

                If Not guidItemID.HasValue Then
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If

                If strItemNumber Is Nothing Then
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If

                If strItemName Is Nothing Then
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If

                If Not decQty.HasValue Then
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If

                If Not blnIsUploaded.HasValue Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If

                If Not dtDateCreated.HasValue Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                If Not dtDateUploaded.HasValue Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If

                ' No transaction is set on this command; if the caller's connection has a
                ' transaction in progress, SqlClient refuses to run the command, so inside a
                ' transaction the transaction overloads must be used.
                scCommand.ExecuteNonQuery()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The caller's connection is left as it was; after this exception the caller decides
            ' whether to keep using or close it.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

        ' Only returned after ExecuteNonQuery succeeded.
        Return guidResult

    End Function

    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Sub Insert( _
        ByVal scConnection As SqlConnection, _
        ByVal guidID As Guid, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?)

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        Try

            ' Uses the caller's open connection, which stays open afterwards, with the
            ' caller-supplied ID rather than a generated one.
            Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection)

                ' guidID goes into the row unchanged; the caller must ensure it is not already in
                ' use.
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                If Not guidStocktakeID.HasValue Then
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                End If

                If Not guidItemID.HasValue Then
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If

                If strItemNumber Is Nothing Then
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If

                If strItemName Is Nothing Then
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If

                If Not decQty.HasValue Then
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If

                If Not blnIsUploaded.HasValue Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If

                If Not dtDateCreated.HasValue Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                If Not dtDateUploaded.HasValue Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If

                ' As with the other connection-sharing overload, this fails if the connection has
                ' a pending transaction, because none is attached to the command.
                scCommand.ExecuteNonQuery()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Only this statement failed; nothing else on the caller's connection is touched by
            ' this method.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <returns>
    ''' Return new record ID.
    ''' </returns>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Function Insert( _
        ByVal scConnection As SqlConnection, _
        ByVal stTransaction As SqlTransaction, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?) As Guid

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        ' Declared outside the Try so the value can be returned after it.
        Dim guidResult As Guid

        Try

            ' The key exists before the transaction commits; if the caller later rolls back, the
            ' returned ID refers to a row that was never kept.
            guidResult = Guid.NewGuid()

            ' The command is enlisted in stTransaction, which must belong to scConnection. The row
            ' becomes permanent only when the caller commits, and a caller rollback removes it.
            Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection, stTransaction)

                ' Binding is identical to the other overloads; only the transaction differs.
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidResult

                If Not guidStocktakeID.HasValue Then
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                End If

                If Not guidItemID.HasValue Then
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If

                If strItemNumber Is Nothing Then
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If

                If strItemName Is Nothing Then
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If

                If Not decQty.HasValue Then
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If

                If Not blnIsUploaded.HasValue Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If

                If Not dtDateCreated.HasValue Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                If Not dtDateUploaded.HasValue Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If

                ' A failure here does not roll back the transaction; the exception reaches the
                ' caller, who must call Rollback or Commit.
                scCommand.ExecuteNonQuery()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The caller's transaction is still open at this point and remains the caller's to
            ' end.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

        ' The returned ID is only durable once the caller commits.
        Return guidResult

    End Function

    ''' <summary>
    ''' Insert a new record in table "StocktakeDetails".
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Sub Insert( _
        ByVal scConnection As SqlConnection, _
        ByVal stTransaction As SqlTransaction, _
        ByVal guidID As Guid, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?)

        ' SQL definitions.
        Const c_strCommand As String = "INSERT INTO [StocktakeDetails] (" & _
            "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (" & _
            "@ID, @StocktakeID, @ItemID, @ItemNumber, @ItemName, @Qty, @IsUploaded, @DateCreated, @DateUploaded)"

        Try

            ' Enlisted in the caller's transaction with the caller's ID: this is the overload for
            ' placing a row with a chosen key inside a larger unit of work.
            Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection, stTransaction)

                ' The supplied ID is written as it stands; a conflicting key is reported by the
                ' server when the command runs.
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                If Not guidStocktakeID.HasValue Then
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                End If

                If Not guidItemID.HasValue Then
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If

                If strItemNumber Is Nothing Then
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If

                If strItemName Is Nothing Then
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If

                If Not decQty.HasValue Then
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If

                If Not blnIsUploaded.HasValue Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If

                If Not dtDateCreated.HasValue Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                If Not dtDateUploaded.HasValue Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If

                ' Rows written earlier in the same transaction stay pending; this method never
                ' commits or rolls back.
                scCommand.ExecuteNonQuery()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped like the other overloads; the caller's transaction is left for the caller to
            ' end.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Insert: Error inserting record to table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

    End Sub

#End Region


#Region "Update"


    ''' <summary>
    ''' Update record in table "StocktakeDetails" using particular fields.
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Sub Update( _
        ByVal guidID As Guid, _
        ByVal guidStocktakeID As Guid?, _
        ByVal guidItemID As Guid?, _
        ByVal strItemNumber As String, _
        ByVal strItemName As String, _
        ByVal decQty As Decimal?, _
        ByVal blnIsUploaded As Boolean?, _
        ByVal dtDateCreated As Date?, _
        ByVal dtDateUploaded As Date?)

        ' SQL definitions.
        Const c_strCommand As String = "UPDATE [StocktakeDetails] SET" & _
            " [StocktakeID] = @StocktakeID, [ItemID] = @ItemID, [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Qty] = @Qty, [IsUploaded] = @IsUploaded, [DateCreated] = @DateCreated, [DateUploaded] = @DateUploaded WHERE [ID] = @ID"

        ' Every column in the SET list is overwritten, so an argument with no value sets that
        ' column to NULL rather than leaving it unchanged; to change only some columns, use the
        ' ParamArray overload.
        Try

            ' Owns a fresh connection from g_strConnectionString, like the first Insert overload.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(c_strCommand, scConnection)

                    ' @ID is used only in the WHERE clause, so the row's key itself is never
                    ' changed by this method.
                    scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                    ' For example, passing Nothing for guidStocktakeID clears that column on the
                    ' stored row, because it is sent as DBNull.
                    If Not guidStocktakeID.HasValue Then
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = guidStocktakeID
                    End If

                    If Not guidItemID.HasValue Then
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                    End If

                    ' As in Insert, an empty string is stored as an empty value, and only Nothing
                    ' clears the column.
                    If strItemNumber Is Nothing Then
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                    End If

                    If strItemName Is Nothing Then
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                    End If

                    If Not decQty.HasValue Then
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                    End If

                    If Not blnIsUploaded.HasValue Then
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                    End If

                    If Not dtDateCreated.HasValue Then
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    If Not dtDateUploaded.HasValue Then
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                    End If

                    ' If no row has this ID the statement matches zero rows, and the discarded row
                    ' count means that case passes without any error.
                    scCommand.ExecuteNonQuery()
                End Using

                ' Skipped on an exception; End Using still closes the connection.
                scConnection.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The original exception is kept as InnerException; the prefix names Update and the
            ' table.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Update record in table "StocktakeDetails" using particular parameters.
    ''' </summary>
    ''' <exception cref="System.Threading.ThreadAbortException">
    ''' Rethrow this exception. 
    ''' </exception>
    Friend Shared Sub Update( _
        ByVal guidID As Guid, _
        ParamArray aspParams As SqlParameter())

        ' Command.
        Dim strCommand As String
        ' Collects one "[column] = @parameter" fragment per supplied parameter, which are later
        ' joined into the SET clause.
        Dim arConstants As New List(Of String)

        Try

            ' The order of the SET list follows the order in which the caller passed the
            ' parameters.
            For Each prmParameter As SqlParameter In aspParams
                ' This exception is raised inside the Try, so the general Catch below wraps it
                ' again and the caller sees it with the Update prefix and this message as the
                ' inner exception.
                If Not prmParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException(String.Format("Parameter name missing leading '@'. Parameter: {0}", prmParameter.ParameterName))
                ' The column name is the parameter name without its '@'. For example, "@Qty"
                ' yields "[Qty] = @Qty", so every parameter name must spell a real column exactly.
                arConstants.Add(String.Format("[{0}] = {1}", prmParameter.ParameterName.TrimStart("@"c), prmParameter.ParameterName))
            Next
            ' For parameters "@Qty" and "@IsUploaded" this builds "UPDATE [StocktakeDetails] SET
            ' [Qty] = @Qty, [IsUploaded] = @IsUploaded WHERE [ID] = @ID". With no parameters the
            ' SET list is empty, the server rejects the statement, and the error arrives wrapped.
            strCommand = String.Format("UPDATE [StocktakeDetails] SET {0} WHERE [ID] = @ID", String.Join(", ", arConstants.ToArray()))

            ' Owns its own connection, so this update cannot join a caller's transaction.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlClient.SqlCommand(strCommand, scConnection)

                    ' @ID is bound separately from the caller's list, so the key only appears in
                    ' the WHERE clause.
                    scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                    ' The caller's SqlParameter objects are attached as they are, keeping the
                    ' type, size and value set on them; because a parameter can belong to only one
                    ' command's collection at a time, callers should create new parameter objects
                    ' for each call.
                    scCommand.Parameters.AddRange(aspParams)

                    ' As in the fixed Update, a missing ID updates zero rows without an error.
                    scCommand.ExecuteNonQuery()
                End Using

                ' On the exception path End Using closes the connection instead.
                scConnection.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            ' Thread aborts propagate unchanged, with the stack preserved by the bare Throw.
            Throw
        Catch ex As Exception
            ' Wraps both server errors and the missing-'@' check above under the same Update
            ' message.
            Throw New ApplicationException(String.Format("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": {0}", ex.Message), ex)
        End Try

    End Sub


#End Region


End Class
