' Reads rows from the StocktakeDetails table into the typed row, table and data set classes
' clsDrStocktakeDetails, clsDtStocktakeDetails and clsDsStocktakeDetails, using a caller-supplied
' SqlConnection. Every query selects the same nine columns in the same order. Filters come from
' SqlParameter objects whose names, minus the leading '@', are used as column names. The Like
' variants switch string values to LIKE. The Sort variants append the caller's ORDER BY text as
' written. Each method wraps failures in an ApplicationException that carries the original as
' InnerException, and lets ThreadAbortException through unchanged.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbStocktakeDetails

#Region "Data Methods"


    ''' <summary>
    ''' Returns the first row whose columns equal every supplied parameter, or Nothing when no row
    ''' matches. With no parameters there is no WHERE clause, so the first row of the whole table is
    ''' returned. No ORDER BY is added, so when several rows match, which one comes first is not
    ''' fixed.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDrStocktakeDetails

        ' Stays Nothing unless the fill produced at least one row, which gives the no-match
        ' result.
        Dim drRow As clsDrStocktakeDetails = Nothing

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            ' The column list matches the typed table's columns, so Fill loads each field into its
            ' typed column.
            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            ' Builds one equality clause per parameter. The parameter's name is the only link
            ' between the SQL text and the value, so names must match real column names or the
            ' server reports an invalid column.
            For Each pParam As SqlParameter In aspParams
                ' A name without '@' would produce a clause that cannot bind to the parameter. The
                ' exception thrown here is caught by the general handler below and reaches the
                ' caller wrapped.
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    ' Trim removes '@' from both ends of the name, so "@ItemName" yields
                    ' "[ItemName] = @ItemName". The value stays in the parameter and is never
                    ' concatenated into the SQL.
                    lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                End If
            Next

            ' Skipping WHERE on an empty list keeps the SQL valid when no parameters are passed.
            If lstrSqlClauses.Count > 0 Then
                ' Clauses are ANDed, so "@StocktakeID" and "@IsUploaded" give "WHERE [StocktakeID]
                ' = @StocktakeID AND [IsUploaded] = @IsUploaded", and a row must satisfy both.
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If


            Using scCommand As New SqlCommand(strSql, scConnection)

                ' This attaches the caller's SqlParameter objects themselves to this command. A
                ' SqlParameter can belong to only one parameter collection at a time, so pass new
                ' parameter objects on each call. Two parameters with the same name would make the
                ' server reject the duplicate variable declaration.
                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Using dtTable As New clsDtStocktakeDetails
                        ' Fill opens the connection if it is closed and closes it again
                        ' afterwards. A connection that is already open stays open, so an open
                        ' transaction or session on it is reused.
                        sdaAdapter.Fill(dtTable)

                        If dtTable.Rows.Count > 0 Then
                            ' The row keeps its link to the table filled here, even though the
                            ' Using block disposes that table on exit.
                            drRow = dtTable.Rows(0)
                        End If

                    End Using

                End Using

            End Using

            Return drRow

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            ' The ThreadAbortException handler must stay above this one, because the first
            ' matching Catch wins and this block would otherwise wrap the abort. Everything else,
            ' including the missing '@' error and SQL errors, reaches the caller as an
            ' ApplicationException with the cause kept as InnerException.
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as GetDataRow with parameters, except that string values are matched with LIKE. The
    ''' caller puts any % or _ wildcards into the value, for example "%bolt%" for ItemName.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDrStocktakeDetails

        Dim drRow As clsDrStocktakeDetails = Nothing

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    ' The choice is made on the runtime type of Value. Only a String gets LIKE,
                    ' while numbers, Guids, dates and DBNull keep equality, so "@Qty" = 5 still
                    ' gives "[Qty] = @Qty".
                    If TypeOf pParam.Value Is String Then
                        ' A string with no wildcard behaves like equality, apart from LIKE's own
                        ' treatment of characters such as [ ] _ %.
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pParam.ParameterName)
                    Else
                        ' A DBNull value ends up in an equality clause, which under default ANSI
                        ' null handling matches no rows, so nulls cannot be searched for this way.
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                    End If
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If


            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Using dtTable As New clsDtStocktakeDetails
                        sdaAdapter.Fill(dtTable)

                        If dtTable.Rows.Count > 0 Then
                            drRow = dtTable.Rows(0)
                        End If

                    End Using

                End Using

            End Using

            Return drRow

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Looks up a single row by its ID column. Returns Nothing when no row has that Guid.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection,
                    ByVal guidID As System.Guid) As clsDrStocktakeDetails

        Dim drRow As clsDrStocktakeDetails = Nothing

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSql, scConnection)

                ' AddWithValue takes the SQL type from the value, so a Guid is sent as
                ' uniqueidentifier and compared against [ID] without conversion.
                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Using dtTable As New clsDtStocktakeDetails
                        sdaAdapter.Fill(dtTable)

                        If dtTable.Rows.Count > 0 Then
                            drRow = dtTable.Rows(0)
                        End If

                    End Using

                End Using

            End Using

            Return drRow

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns every row of the table in a new typed table. No ORDER BY is given, so row order is
    ''' whatever the server returns.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            Using scCommand As New SqlCommand(strSql, scConnection)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    ' The table is not in a Using block because it is returned. The caller owns it
                    ' and decides when to dispose it.
                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Like the unfiltered GetDataTable, but strOrderBy is appended verbatim after ORDER BY. It
    ''' must be a valid order list such as "[ItemName] DESC, [Qty]". An empty string leaves a
    ''' dangling ORDER BY and the resulting SQL error is wrapped.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            ' There is no WHERE clause here, so ORDER BY can follow the FROM clause directly.
            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns all rows that equal every supplied parameter, built the same way as GetDataRow. An
    ''' empty parameter list returns the whole table.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSql, scConnection)

                ' The parameters are attached after the SQL text is fixed. Both come from the same
                ' array, so each @name in the clauses has a matching value.
                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            ' ORDER BY is appended only after the optional WHERE, because SQL requires that order.
            ' Appending it earlier would place the filter after it and fail.
            strSql &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Table-returning form of the LIKE search. Several string parameters each become a LIKE
    ''' clause, and all of them must hold.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    ' Type test per parameter, so one call can mix "[ItemName] LIKE @ItemName"
                    ' with "[IsUploaded] = @IsUploaded".
                    If TypeOf pParam.Value Is String Then
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pParam.ParameterName)
                    Else
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                    End If
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' LIKE filtering followed by the caller's ORDER BY text, with the same clause construction as
    ''' GetDataTableLike.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    If TypeOf pParam.Value Is String Then
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pParam.ParameterName)
                    Else
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                    End If
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            ' Appended after the WHERE, as in GetDataTableSort. The text is not checked before it
            ' is sent.
            strSql &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns the rows with the given ID as a table rather than a single row. The result is an
    ''' empty table, not Nothing, when nothing matches.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection,
                    ByVal guidID As System.Guid) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSql, scConnection)

                ' As in the single-row lookup, the Guid is typed from the value.
                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' ID lookup followed by caller ordering. ORDER BY comes after the fixed WHERE inside the same
    ''' literal.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection,
                    ByVal guidID As System.Guid) As clsDtStocktakeDetails

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dtTable As New clsDtStocktakeDetails
                    sdaAdapter.Fill(dtTable)

                    Return dtTable

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Fills a new typed data set with every row of the table. The data set is returned undisposed
    ''' and belongs to the caller.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection) As clsDsStocktakeDetails

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            Using scCommand As New SqlCommand(strSql, scConnection)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dsDataSet As New clsDsStocktakeDetails
                    ' The name "StocktakeDetails" picks the DataTable inside the data set that
                    ' receives the rows. Fill uses an existing table of that name in the typed
                    ' data set, or creates one if there is none.
                    sdaAdapter.Fill(dsDataSet, "StocktakeDetails")

                    Return dsDataSet

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Data set form of GetDataTableSort. The order text is appended directly after FROM, with the
    ''' same validity requirements.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection) As clsDsStocktakeDetails

        Try

            Dim strSql As String

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dsDataSet As New clsDsStocktakeDetails
                    sdaAdapter.Fill(dsDataSet, "StocktakeDetails")

                    Return dsDataSet

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Data set form of the equality filter. The clauses and parameter attachment match
    ''' GetDataTable with parameters.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDsStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dsDataSet As New clsDsStocktakeDetails
                    ' The rows land in the data set's StocktakeDetails table, so callers read them
                    ' through that table rather than through a return value of table type.
                    sdaAdapter.Fill(dsDataSet, "StocktakeDetails")

                    Return dsDataSet

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Equality filter plus ordering, returned in a data set. The steps are the same as
    ''' GetDataTableSort with parameters, but the fill targets the named table.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String,
    ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDsStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            ' As in the other Sort methods, ORDER BY must come after the WHERE clause built above.
            strSql &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dsDataSet As New clsDsStocktakeDetails
                    sdaAdapter.Fill(dsDataSet, "StocktakeDetails")

                    Return dsDataSet

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Data set form of the LIKE search, with the same per-value choice between LIKE and equality
    ''' as GetDataTableLike.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlClient.SqlConnection,
    ParamArray aspParams() As SqlClient.SqlParameter) As clsDsStocktakeDetails

        Try

            Dim strSql As String

            Dim lstrSqlClauses As New List(Of String)

            strSql = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                Else
                    ' String values take LIKE and every other value keeps equality, so wildcards
                    ' in the value matter only for string parameters.
                    If TypeOf pParam.Value Is String Then
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pParam.ParameterName)
                    Else
                        lstrSqlClauses.Add("[" & pParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & pParam.ParameterName)
                    End If
                End If
            Next

            If lstrSqlClauses.Count > 0 Then
                strSql &= " WHERE " & Join(lstrSqlClauses.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSql, scConnection)

                scCommand.Parameters.AddRange(aspParams)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    Dim dsDataSet As New clsDsStocktakeDetails
                    ' Returning the data set leaves it, and the filled StocktakeDetails table
                    ' inside it, for the caller to dispose.
                    sdaAdapter.Fill(dsDataSet, "StocktakeDetails")

                    Return dsDataSet

                End Using

            End Using

        Catch ex As Threading.ThreadAbortException
            'Ignore Response.End Exceptions
            Throw

        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

    End Function

#End Region

End Class
