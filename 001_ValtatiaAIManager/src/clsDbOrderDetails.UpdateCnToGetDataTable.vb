' Runs SQL against the OrderDetails table. It updates one row by ID, fetches a single row, or
' fetches a filtered and optionally sorted typed table. The update methods run on a connection the
' caller supplies, and optionally a transaction. Every read method opens its own connection from
' g_strConnectionString, fills a clsDtOrderDetails through a SqlDataAdapter, and closes the
' connection. The ParamArray overloads turn each SqlParameter's name into a column condition, and
' BuildOrderBy checks caller sort text against a fixed column list before it is appended. Any
' failure other than a thread abort is rethrown as an ApplicationException that names the method
' and keeps the original as the inner exception.
Option Strict On

Imports System.Data.SqlClient
Imports System.Threading

Partial Friend NotInheritable Class clsDbOrderDetails

    ''' <summary>
    ''' Allow-list of sortable columns, the same eight the SELECT lists below return. A column added
    ''' to those SELECTs cannot be sorted on until it is also added here, because BuildOrderBy
    ''' rejects any name not in this array.
    ''' </summary>
    Private Shared ReadOnly s_astrOrderByColumns As String() = { _
     "ID", "OrderID", "OrderNumber", "ItemID", _
     "ItemNumber", "ItemName", "Qty", "DateCreated"}

    ''' <summary>
    ''' Builds an ORDER BY list from column names of the table, each optionally followed by ASC or DESC
    ''' </summary>
    Private Shared Function BuildOrderBy(ByVal strOrderBy As String) As String
        ' Gathers one checked term per comma-separated piece, so no caller text reaches the ORDER
        ' BY clause, only names taken from the allow-list.
        Dim listTerms As New List(Of String)
        ' Each comma-separated piece is one sort term. For example, "itemname desc, [Qty]" yields
        ' "itemname desc" and " [Qty]". A trailing comma yields an empty piece, and that piece
        ' fails the length check below.
        For Each strTerm As String In strOrderBy.Split(","c)
            ' Splits on spaces and tabs with RemoveEmptyEntries, so "Qty   DESC" still gives
            ' exactly two parts and surrounding whitespace is ignored.
            Dim astrParts As String() = strTerm.Trim().Split( _
             New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' Zero parts (an empty string or an empty piece between commas) or more than two parts
            ' (such as "Qty DESC NULLS") reject the whole expression. A null strOrderBy instead
            ' fails on Split before reaching here.
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If

            Dim strColumn As String = astrParts(0)
            ' Accepts a column written with or without square brackets. "[Qty]" becomes "Qty", but
            ' "[Qty" or "[]" keeps or yields text that matches no listed column and is rejected
            ' below.
            If strColumn.Length > 1 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                strColumn = strColumn.Substring(1, strColumn.Length - 2)
            End If

            ' The match ignores case and returns the array's own spelling. For example, "itemname"
            ' finds "ItemName", and that canonical form is what goes into the SQL.
            Dim strMatch As String = Array.Find(s_astrOrderByColumns, _
             Function(c As String) String.Equals(c, strColumn, StringComparison.OrdinalIgnoreCase))
            ' The message shows the term as the caller wrote it, brackets included, rather than
            ' the stripped name.
            If strMatch Is Nothing Then
                Throw New ApplicationException("Invalid sort column: " & astrParts(0))
            End If

            ' The column is re-bracketed from the allow-list entry, never from the input, so odd
            ' characters in the request cannot change the statement.
            Dim strResult As String = "[" & strMatch & "]"
            ' With no direction word the term is left bare, and the server's default ascending
            ' order applies.
            If astrParts.Length = 2 Then
                If String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) Then
                    strResult &= " ASC"
                ElseIf String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
                    strResult &= " DESC"
                Else
                    Throw New ApplicationException("Invalid sort direction: " & astrParts(1))
                End If
            End If

            listTerms.Add(strResult)
        Next

        ' Worked example: "itemname desc, [Qty]" produces "[ItemName] DESC, [Qty]". The terms keep
        ' the caller's order, so the first one is the primary sort key.
        Return String.Join(", ", listTerms.ToArray)
    End Function


#Region " Update methods "

    ''' <summary>
    ''' Updates the record with the given ID with the given values
    ''' </summary>
    ''' <param name="scConnection">A database connection</param>
    ''' <param name="guidID">The key of the record to update</param>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([ID] for example) and Value containing the value to use for this column</param>
    Friend Shared Sub Update( _
     ByVal scConnection As SqlConnection, _
     ByVal guidID As Guid, _
     ByVal ParamArray aspParams() As SqlParameter _
    )

        'Validate that all parameters begin with @
        Dim strUpdates As New List(Of String)
        ' The name check sits inside the Try, so a missing "@" is also rethrown with the
        ' "clsDbOrderDetails.Update" prefix, and the original message is kept as the inner
        ' exception.
        Try

            ' Each parameter's name is the column it sets. A caller must not pass "@ID", because
            ' that name is added separately below and a duplicate parameter name makes the command
            ' fail.
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' "@Qty" becomes "[Qty] = @Qty". TrimStart removes only the leading "@"
                ' characters. With no parameters the SET list is empty, the server rejects the
                ' statement, and that error comes back wrapped.
                strUpdates.Add( _
                 "[" & p.ParameterName.TrimStart("@"c) & "] = " & p.ParameterName)
            Next

            ' Only the columns named by the parameters are changed, and other columns keep their
            ' stored values. The WHERE on [ID] limits the change to at most one row, and an
            ' unknown ID updates nothing without raising an error.
            Dim strSQL As String = "" & _
             "UPDATE " & _
              "[OrderDetails] " & _
             "SET " & String.Join(", ", strUpdates.ToArray) & " " & _
             "WHERE " & _
              "[ID] = @ID"

            ' No transaction is attached. The caller's connection must already be open, and if it
            ' has a pending local transaction SqlCommand refuses to run, so that case needs the
            ' overload that takes a transaction.
            Using cmd As New SqlCommand(strSQL, scConnection)
                ' The key is typed explicitly as UniqueIdentifier so the WHERE compares GUID to
                ' GUID.
                cmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                ' The caller's own SqlParameter objects are added to this command, so their
                ' declared types, sizes and values are used exactly as built.
                cmd.Parameters.AddRange(aspParams)
                ' The affected-row count is discarded, so callers cannot tell from this method
                ' whether the ID existed.
                cmd.ExecuteNonQuery()
            End Using

        Catch exp As ThreadAbortException
            ' A thread abort is rethrown as it is, not wrapped, so code above still sees a
            ' ThreadAbortException.
            Throw
        Catch exp As Exception
            ' Every other failure, including the validation error above, becomes an
            ' ApplicationException with the table name, and the original is kept as InnerException
            ' for diagnosis.
            Throw New ApplicationException("clsDbOrderDetails.Update: " & _
             "Error updating record in table ""OrderDetails"": " & exp.Message, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Updates the record with the given ID with the given values
    ''' </summary>
    ''' <param name="scConnection">A database connection</param>
    ''' <param name="stTransaction">A database transaction</param>
    ''' <param name="guidID">The key of the record to update</param>
    ''' <param name="guidOrderID">A value for the column [OrderID]</param>
    ''' <param name="strOrderNumber">A value for the column [OrderNumber]</param>
    ''' <param name="guidItemID">A value for the column [ItemID]</param>
    ''' <param name="strItemNumber">A value for the column [ItemNumber]</param>
    ''' <param name="strItemName">A value for the column [ItemName]</param>
    ''' <param name="decQty">A value for the column [Qty]</param>
    ''' <param name="dtDateCreated">A value for the column [DateCreated]</param>
    Friend Shared Sub Update( _
     ByVal scConnection As SqlConnection, _
     ByVal stTransaction As SqlTransaction, _
     ByVal guidID As Guid, _
     ByVal guidOrderID As Nullable(Of Guid), _
     ByVal strOrderNumber As String, _
     ByVal guidItemID As Nullable(Of Guid), _
     ByVal strItemNumber As String, _
     ByVal strItemName As String, _
     ByVal decQty As Nullable(Of Decimal), _
     ByVal dtDateCreated As Nullable(Of Date) _
    )

        Try
            ' Writes all seven non-key columns on every call. Passing Nothing for any argument
            ' sets that column to NULL rather than leaving it unchanged, unlike the ParamArray
            ' overloads, which touch only the columns they name.
            Dim strSQL As String = "" & _
             "UPDATE " & _
              "[OrderDetails] " & _
             "SET " & _
              "[OrderID] = @OrderID, " & _
              "[OrderNumber] = @OrderNumber, " & _
              "[ItemID] = @ItemID, " & _
              "[ItemNumber] = @ItemNumber, " & _
              "[ItemName] = @ItemName, " & _
              "[Qty] = @Qty, " & _
              "[DateCreated] = @DateCreated " & _
             "WHERE " & _
              "[ID] = @ID"

            ' Runs inside the caller's transaction on the caller's connection, so the change
            ' commits or rolls back with the rest of that unit of work. The connection must
            ' already be open.
            Using cmd As New SqlCommand(strSQL, scConnection, stTransaction)
                cmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                ' An empty Nullable is sent as DBNull.Value, because SQL NULL must be passed as
                ' DBNull. When the Nullable has a value, assigning it boxes the underlying Guid.
                If guidOrderID.HasValue = False Then
                    cmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@OrderID", SqlDbType.UniqueIdentifier).Value = guidOrderID
                End If

                ' Strings use Nothing to mean NULL. An empty string is not Nothing, so it is
                ' stored as an empty string.
                If strOrderNumber Is Nothing Then
                    cmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If

                If guidItemID.HasValue = False Then
                    cmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = guidItemID
                End If

                If strItemNumber Is Nothing Then
                    cmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
                End If

                If strItemName Is Nothing Then
                    cmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
                End If

                ' Qty is sent as SqlDbType.Decimal. The column's own precision and scale on the
                ' server decide whether the value fits or is rounded.
                If decQty.HasValue = False Then
                    cmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = decQty
                End If

                ' SqlDbType.DateTime holds only dates from the year 1753 onward. An earlier Date,
                ' such as Date.MinValue, makes the command fail, and the failure is rethrown
                ' wrapped below.
                If dtDateCreated.HasValue = False Then
                    cmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' As in the other overloads, the row count is ignored, so an ID with no matching
                ' row completes silently.
                cmd.ExecuteNonQuery()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.Update: Error updating record in table ""OrderDetails"": " & exp.Message, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Updates the record with the given ID with the given values
    ''' </summary>
    ''' <param name="scConnection">A database connection</param>
    ''' <param name="stTransaction">A database transaction</param>
    ''' <param name="guidID">The key of the record to update</param>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([ID] for example) and Value containing the value to use for this column</param>
    Friend Shared Sub Update( _
     ByVal scConnection As SqlConnection, _
     ByVal stTransaction As SqlTransaction, _
     ByVal guidID As Guid, _
     ByVal ParamArray aspParams() As SqlParameter _
    )

        'Validate that all parameters begin with @
        Dim strUpdates As New List(Of String)
        Try

            ' Same naming rule as the overload without a transaction: the name must start with
            ' "@", and the text after it is used as the column name.
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' "@ItemName" becomes "[ItemName] = @ItemName". Only the columns passed are
                ' changed.
                strUpdates.Add( _
                 "[" & p.ParameterName.TrimStart("@"c) & "] = " & p.ParameterName)
            Next

            Dim strSQL As String = "" & _
             "UPDATE " & _
              "[OrderDetails] " & _
             "SET " & String.Join(", ", strUpdates.ToArray) & " " & _
             "WHERE " & _
              "[ID] = @ID"

            ' The transaction must belong to scConnection, otherwise SqlCommand rejects it at
            ' execution and the error comes back wrapped.
            Using cmd As New SqlCommand(strSQL, scConnection, stTransaction)
                cmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

                cmd.Parameters.AddRange(aspParams)
                cmd.ExecuteNonQuery()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.Update: " & _
             "Error updating record in table ""OrderDetails"": " & exp.Message, exp)
        End Try

    End Sub

#End Region


#Region " Fill by primary key "

    ''' <summary>
    ''' Gets a single record
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrOrderDetails

        Dim drRet As clsDrOrderDetails = Nothing
        Try

            ' There is no WHERE clause here, so the result is whichever row the server returns
            ' first, or Nothing when the table is empty.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            ' Each read opens and disposes its own connection from the shared connection string,
            ' so no connection or transaction from the update methods is involved.
            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    Using da As New SqlDataAdapter(cmd)

                        ' The typed table defines the columns the adapter fills, and its rows can
                        ' be cast to clsDrOrderDetails.
                        Using dtRet As New clsDtOrderDetails

                            da.Fill(dtRet)
                            ' Only the first row is taken. When the table is empty, drRet stays
                            ' Nothing and that is what the method returns.
                            If dtRet.Rows.Count > 0 Then drRet = CType( _
                             dtRet.Rows(0), clsDrOrderDetails)

                        End Using
                    End Using
                End Using

                ' Closes on the success path, and the Using block also disposes the connection
                ' when an exception leaves early.
                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            ' The Try covers opening the connection, so a bad connection string or unreachable
            ' server also surfaces here with the method name prefixed.
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return drRet
    End Function

    ''' <summary>
    ''' Gets a single record
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([ID] for example) and Value containing the key value to use to fill the record</param>
    Friend Shared Function GetDataRow( _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDrOrderDetails

        Dim drRet As clsDrOrderDetails = Nothing
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            'validate params
            Dim listSQL As New List(Of String)
            ' Each parameter becomes one equality condition on the column its name gives, and all
            ' conditions must hold together.
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' Trim removes "@" from both ends of the name, so "@OrderNumber" gives
                ' "[OrderNumber] = @OrderNumber". A parameter whose value is DBNull compares with
                ' "=", which under the default ANSI_NULLS setting matches no row.
                listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            ' With no parameters, no WHERE is added, and the method behaves like the parameterless
            ' overload, returning the first row of the whole table.
            If listSQL.Count > 0 Then
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    ' The parameters are bound after the SQL text is built. Their names must match
                    ' the placeholders written into the WHERE clause, which they do because the
                    ' text was made from those same names.
                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        Using dtRet As New clsDtOrderDetails

                            da.Fill(dtRet)
                            ' When several rows match, only the first one returned is kept. The
                            ' others are dropped with no error.
                            If dtRet.Rows.Count > 0 Then drRet = CType( _
                             dtRet.Rows(0), clsDrOrderDetails)

                        End Using
                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return drRet
    End Function

    ''' <summary>
    ''' Gets a single record
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([ID] for example) and Value containing the key value to use to fill the record</param>
    Friend Shared Function GetDataRowLike( _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDrOrderDetails

        Dim drRet As clsDrOrderDetails = Nothing
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            'validate params
            Dim listSQL As New List(Of String)
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' String values get LIKE, so the caller supplies the wildcards. For example,
                ' "@ItemName" = "Bolt%" gives "[ItemName] LIKE @ItemName" and matches names
                ' starting with Bolt. A string without % or _ acts like an equality test. Guid,
                ' Decimal or Date values still use "=".
                If TypeOf p.Value Is String Then listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] LIKE " & p.ParameterName) _
                 Else listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If listSQL.Count > 0 Then
                ' Conditions are joined with AND, so "@ItemName" = "Bolt%" together with
                ' "@OrderID" = some Guid returns only Bolt items on that order.
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        Using dtRet As New clsDtOrderDetails

                            da.Fill(dtRet)
                            If dtRet.Rows.Count > 0 Then drRet = CType( _
                             dtRet.Rows(0), clsDrOrderDetails)

                        End Using
                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            ' The message uses the GetDataRow prefix, so a log entry from this method reads the
            ' same as one from the exact-match overloads.
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return drRet
    End Function

    ''' <summary>
    ''' Gets a single record
    ''' </summary>
    ''' <param name="guidID">The key used to fill the record</param>
    Friend Shared Function GetDataRow( _
     ByVal guidID As Guid _
    ) As clsDrOrderDetails

        Dim drRet As clsDrOrderDetails = Nothing
        Try

            ' Looks up by the key column, so at most the single row with that ID is expected.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails] " & _
             "WHERE " & _
              "[ID] = @ID"

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    ' AddWithValue infers UniqueIdentifier from the Guid argument, so this matches
                    ' the explicitly typed @ID in the update methods.
                    cmd.Parameters.AddWithValue("@ID", guidID)

                    Using da As New SqlDataAdapter(cmd)

                        Using dtRet As New clsDtOrderDetails

                            da.Fill(dtRet)
                            ' An ID with no stored row returns Nothing rather than raising an
                            ' error, so callers must check for Nothing.
                            If dtRet.Rows.Count > 0 Then drRet = CType( _
                             dtRet.Rows(0), clsDrOrderDetails)

                        End Using
                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return drRet
    End Function

#End Region


#Region " Fill all and return a disconnected datatable "

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtOrderDetails

        ' Declared without a value and assigned only inside the Using blocks. Any failure before
        ' that point leaves through the Throw below, so the Return is reached only after a
        ' successful fill.
        Dim dtRet As clsDtOrderDetails
        Try

            ' No filter: the whole OrderDetails table is loaded into memory in one call.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    Using da As New SqlDataAdapter(cmd)

                        ' The table is created before Fill and handed back to the caller, who then
                        ' owns it. It is not disposed here, unlike the scratch table in the
                        ' GetDataRow methods.
                        dtRet = New clsDtOrderDetails
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
     ByVal strOrderBy As String _
    ) As clsDtOrderDetails


        Dim dtRet As clsDtOrderDetails
        Try

            ' BuildOrderBy runs inside the Try, so an invalid sort column or direction is rethrown
            ' as an ApplicationException with the GetDataTable prefix, and the specific reason is
            ' kept in the inner exception.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails] " & _
             "ORDER BY " & BuildOrderBy(strOrderBy)

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        ' The rows arrive in the order given by the validated ORDER BY, for
                        ' example "[Qty] DESC, [ItemName]".
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([Name] for example) and Value containing the value used for the filter</param>
    Friend Shared Function GetDataTable( _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            'validate params
            Dim listSQL As New List(Of String)
            ' Equality filter: every parameter must match exactly, and "@OrderID" set to a Guid
            ' returns every detail row of that order.
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            ' With no parameters this returns the same rows as the parameterless GetDataTable.
            If listSQL.Count > 0 Then
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        ' Fill adds one row per match. When nothing matches, the typed table is
                        ' returned with its columns but zero rows, not Nothing.
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([Name] for example) and Value containing the value used for the filter</param>
    Friend Shared Function GetDataTableSort( _
     ByVal strOrderBy As String, _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            'validate params
            Dim listSQL As New List(Of String)
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' The conditions are built exactly as in the unsorted equality overload, with the
                ' name after "@" used as the column.
                listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If listSQL.Count > 0 Then
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If
            ' ORDER BY has to come after the WHERE clause in SQL, so it is appended only once the
            ' filter text is complete. Worked example: one "@OrderID" parameter and "Qty desc"
            ' give "... WHERE [OrderID] = @OrderID ORDER BY [Qty] DESC".
            strSQL &= " ORDER BY " & BuildOrderBy(strOrderBy)

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([Name] for example) and Value containing the value used for the filter</param>
    Friend Shared Function GetDataTableLike( _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"

            'validate params
            Dim listSQL As New List(Of String)
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' String-valued parameters filter with LIKE, and the others with "=". Passing "%"
                ' as a string value for a column that allows NULL matches every non-NULL value of
                ' that column.
                If TypeOf p.Value Is String Then listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] LIKE " & p.ParameterName) _
                 Else listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If listSQL.Count > 0 Then
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        ' All matching rows are returned, not only the first, which sets this
                        ' apart from GetDataRowLike with the same parameters.
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="aspParams">SQL parameters with ParameterName matching the Column ([Name] for example) and Value containing the value used for the filter</param>
    Friend Shared Function GetDataTableLikeSort( _
     ByVal strOrderBy As String, _
     ByVal ParamArray aspParams As SqlParameter() _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails]"
            'parameters like
            Dim listSQL As New List(Of String)
            For Each p As SqlParameter In aspParams
                If p.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException( _
                     "Parameter name missing leading '@'. " & _
                     "Parameter: " & p.ParameterName)
                End If

                ' The same LIKE-or-equals rule as the other Like methods, decided per parameter by
                ' the runtime type of its Value.
                If TypeOf p.Value Is String Then listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] LIKE " & p.ParameterName) _
                 Else listSQL.Add( _
                 "[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If listSQL.Count > 0 Then
                strSQL &= " WHERE " & Join(listSQL.ToArray, " AND ")
            End If

            ' Sorting is added after the LIKE filter. For example, "@ItemName" = "%nut%" with
            ' "DateCreated DESC" gives "... WHERE [ItemName] LIKE @ItemName ORDER BY [DateCreated]
            ' DESC".
            strSQL &= " ORDER BY " & BuildOrderBy(strOrderBy)

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddRange(aspParams)
                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="guidID">The key used to fill the table</param>
    Friend Shared Function GetDataTable( _
     ByVal guidID As Guid _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            ' Table form of the by-ID lookup: the result holds zero or one row for that key,
            ' returned as a table rather than a row.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails] " & _
             "WHERE " & _
              "[ID] = @ID"

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    ' The Guid is bound by value through AddWithValue, so the key never becomes
                    ' part of the SQL text.
                    cmd.Parameters.AddWithValue("@ID", guidID)

                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

    ''' <summary>
    ''' Gets all records.
    ''' </summary>
    ''' <param name="guidID">The key used to fill the table</param>
    Friend Shared Function GetDataTableSort( _
     ByVal strOrderBy As String, _
     ByVal guidID As Guid _
    ) As clsDtOrderDetails

        Dim dtRet As clsDtOrderDetails
        Try

            ' The ORDER BY is built and checked before the query runs. On a lookup by key it has
            ' at most one row to order, yet an invalid sort expression still makes the call fail.
            Dim strSQL As String = "" & _
             "SELECT " & _
              "[ID], " & _
              "[OrderID], " & _
              "[OrderNumber], " & _
              "[ItemID], " & _
              "[ItemNumber], " & _
              "[ItemName], " & _
              "[Qty], " & _
              "[DateCreated] " & _
             "FROM " & _
              "[OrderDetails] " & _
             "WHERE " & _
              "[ID] = @ID" & _
             " ORDER BY " & BuildOrderBy(strOrderBy)

            Using scConnection As New SqlConnection( _
             g_strConnectionString)

                scConnection.Open()

                Using cmd As New SqlCommand(strSQL, _
                 scConnection)

                    cmd.Parameters.AddWithValue("@ID", guidID)

                    Using da As New SqlDataAdapter(cmd)

                        dtRet = New clsDtOrderDetails
                        ' The typed table is returned even when the ID matches nothing, so callers
                        ' test Rows.Count rather than checking for Nothing.
                        da.Fill(dtRet)

                    End Using
                End Using

                scConnection.Close()
            End Using

        Catch exp As ThreadAbortException
            Throw
        Catch exp As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " & _
             "Error retrieving data from table ""OrderDetails"": " & exp.Message, exp)
        End Try

        Return dtRet
    End Function

#End Region

End Class
