' Reads rows of the StocktakeDetails table into typed containers: a clsDsStocktakeDetails data
' set, a clsDtStocktakeDetails table, or a single clsDrStocktakeDetails row. Every method selects
' the same nine columns and differs only in its filter, its ordering, and whether it runs inside a
' SqlTransaction from the caller. A filter comes either from a Guid matched against [ID] or from
' SqlParameter objects whose names, without the '@', become column names in an AND-joined WHERE
' clause; the Like variants use LIKE for string values. The caller owns the connection and
' transaction, and each method creates and disposes its own command and adapter. Failures are
' rethrown as an ApplicationException that carries the original exception, except thread aborts,
' which pass through unchanged.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbStocktakeDetails

    ''' <summary>
    ''' Returns a data set filtered by the given parameters and sorted by strOrderBy. The WHERE
    ''' clause is built from the parameter names themselves, so callers must name each SqlParameter
    ''' after the column it filters, with a leading '@'. String values are matched with LIKE and all
    ''' other values with '='.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(strOrderBy As String, scConnection As SqlConnection, ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' Assigned only inside the Try. Every Catch rethrows, so the Return below is reached only
        ' after a successful Fill.
        Dim dsData As clsDsStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            ' The same nine columns appear in every query of this class, so a new column has to be
            ' added to each query string separately.
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            ' Each parameter yields one condition. For example, "@ItemName" with value "Bolt%" and
            ' "@IsUploaded" with value False give "[ItemName] LIKE @ItemName" and "[IsUploaded] =
            ' @IsUploaded".
            For Each aspParam In aspParams
                ' This exception is raised inside the Try, so the general Catch below wraps it
                ' again in a second ApplicationException with the table message.
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                ' Only a String value selects LIKE; Nothing, DBNull and non-string values such as
                ' a Guid or Boolean fall to '='. Wildcards such as '%' must be part of the value,
                ' since none are added here.
                If TypeOf aspParam.Value Is String Then
                    ' Trim removes '@' from both ends of the name. So "@ItemNumber" becomes the
                    ' column reference [ItemNumber], while the placeholder after LIKE keeps its
                    ' '@'.
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] LIKE " & aspParam.ParameterName)
                Else
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' With no parameters the list stays empty and no WHERE is added, so the whole table is
            ' returned in the given order. Two conditions join as "WHERE [ItemName] LIKE @ItemName
            ' AND [IsUploaded] = @IsUploaded".
            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")
            ' strOrderBy is appended as raw SQL text after any WHERE, so it must be a valid ORDER
            ' BY list such as "[DateCreated] DESC". An empty string leaves a bare ORDER BY, and
            ' the query then fails into the Catch below.
            strSQL &= " ORDER BY " & strOrderBy

            Using scmData As New SqlCommand(strSQL, scConnection)
                ' The caller's own SqlParameter objects are attached, so their names must match
                ' the placeholders written into the WHERE clause above.
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    ' Fill opens a closed connection for the query and closes it again, but leaves
                    ' an already open connection open. The rows land in the data set's table named
                    ' "StocktakeDetails".
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            ' Rethrowing here keeps a thread abort from being wrapped by the general handler
            ' below.
            Throw

        Catch excError As Exception
            ' Every other failure, including the '@' check above, becomes an ApplicationException
            ' that keeps the original as InnerException and appends its message.
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Returns a data set holding the row whose [ID] equals guidID. The set's table is empty, not
    ''' Nothing, when no row matches.
    ''' </summary>
    Friend Shared Function GetDataSet(scConnection As SqlConnection, guidID As Guid) As clsDsStocktakeDetails
        Dim dsData As clsDsStocktakeDetails

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"

            Using scmData As New SqlCommand(strSQL, scConnection)
                ' AddWithValue infers the SQL type from the Guid, so the value is sent as
                ' uniqueidentifier rather than as text.
                scmData.Parameters.AddWithValue("@ID", guidID)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Performs the same [ID] lookup as GetDataSet, with strOrderBy appended to the query. The sort
    ''' applies to whatever rows match that ID.
    ''' </summary>
    Friend Shared Function GetDataSetSort(strOrderBy As String, scConnection As SqlConnection, guidID As Guid) As clsDsStocktakeDetails
        Dim dsData As clsDsStocktakeDetails

        Try
            ' strOrderBy is concatenated straight into the SQL text, while the ID travels as a
            ' parameter.
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using scmData As New SqlCommand(strSQL, scConnection)
                scmData.Parameters.AddWithValue("@ID", guidID)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Runs the same query as GetDataSet(scConnection, guidID) and returns the same kind of data
    ''' set; only the error message text differs.
    ''' </summary>
    Friend Shared Function GetRecord(scConnection As SqlConnection, guidID As Guid) As clsDsStocktakeDetails
        Dim dsData As clsDsStocktakeDetails

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"

            Using scmData As New SqlCommand(strSQL, scConnection)
                scmData.Parameters.AddWithValue("@ID", guidID)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function


    ''' <summary>
    ''' Matches every parameter with '=' whatever its type, so a string value containing '%' is
    ''' compared literally and not as a pattern.
    ''' </summary>
    Friend Shared Function GetRecord(scConnection As SqlConnection, ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        Dim dsData As clsDsStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)

                lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
            Next

            ' With an empty parameter array the query has no WHERE and returns all rows of the
            ' table.
            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Same as the parameter overload of GetRecord, except that string values are compared with
    ''' LIKE. This allows patterns such as "%screw%".
    ''' </summary>
    Friend Shared Function GetRecordLike(scConnection As SqlConnection, ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        Dim dsData As clsDsStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                If TypeOf aspParam.Value Is String Then
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] LIKE " & aspParam.ParameterName)
                Else
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
                End If
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dsData = New clsDsStocktakeDetails()
                    sdaData.Fill(dsData, "StocktakeDetails")
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Reads the whole table inside the caller's transaction and returns only its first row, or
    ''' Nothing when the table is empty. The query has no ORDER BY, so the server decides which row
    ''' comes first.
    ''' </summary>
    Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDrStocktakeDetails
        Dim drData As clsDrStocktakeDetails = Nothing

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            ' Passing stTransaction lets the query run on a connection that has an open local
            ' transaction, where SqlClient requires the command to carry that transaction. Nothing
            ' is passed when there is none.
            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                Using sdaData As New SqlDataAdapter(scmData)
                    Using dtTable As New clsDtStocktakeDetails()
                        ' Fill without a table name loads the rows directly into this typed table.
                        sdaData.Fill(dtTable)
                        ' Only the first row is kept, and any further rows are dropped along with
                        ' the table.
                        If dtTable.Rows.Count > 0 Then drData = dtTable.Rows(0)
                    End Using
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return drData
    End Function

    ''' <summary>
    ''' Builds an '=' filter from the parameters, as in GetRecord, runs it in the transaction, and
    ''' returns the first matching row or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDrStocktakeDetails
        Dim drData As clsDrStocktakeDetails = Nothing

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)

                lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    Using dtTable As New clsDtStocktakeDetails()
                        sdaData.Fill(dtTable)
                        ' When several rows match, the first one returned is kept; no ORDER BY
                        ' fixes which one that is.
                        If dtTable.Rows.Count > 0 Then drData = dtTable.Rows(0)
                    End Using
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return drData
    End Function

    ''' <summary>
    ''' Works like the parameter GetDataRow, but string values use LIKE. A pattern value can
    ''' therefore match many rows, of which only the first is returned.
    ''' </summary>
    Friend Shared Function GetDataRowLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDrStocktakeDetails
        Dim drData As clsDrStocktakeDetails = Nothing

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                If TypeOf aspParam.Value Is String Then
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] LIKE " & aspParam.ParameterName)
                Else
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
                End If
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    Using dtTable As New clsDtStocktakeDetails()
                        sdaData.Fill(dtTable)
                        If dtTable.Rows.Count > 0 Then drData = dtTable.Rows(0)
                    End Using
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return drData
    End Function

    ''' <summary>
    ''' Looks up one row by [ID] within the transaction. A result of Nothing means no row has that
    ''' ID.
    ''' </summary>
    Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction, guidID As Guid) As clsDrStocktakeDetails
        Dim drData As clsDrStocktakeDetails = Nothing

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddWithValue("@ID", guidID)
                Using sdaData As New SqlDataAdapter(scmData)
                    Using dtTable As New clsDtStocktakeDetails()
                        sdaData.Fill(dtTable)
                        If dtTable.Rows.Count > 0 Then drData = dtTable.Rows(0)
                    End Using
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return drData
    End Function

    ''' <summary>
    ''' Returns every row of the table as a typed table, read within the caller's transaction. The
    ''' table comes back empty, not Nothing, when there are no rows.
    ''' </summary>
    Friend Shared Function GetDataTable(scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDtStocktakeDetails
        Dim dtData As clsDtStocktakeDetails

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                Using sdaData As New SqlDataAdapter(scmData)
                    dtData = New clsDtStocktakeDetails()
                    sdaData.Fill(dtData)
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dtData
    End Function
    ''' <summary>
    ''' Reads the whole table within the transaction, sorted by the raw strOrderBy text, for example
    ''' "[ItemNumber], [DateCreated] DESC".
    ''' </summary>
    Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDtStocktakeDetails
        Dim dtData As clsDtStocktakeDetails

        Try
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] ORDER BY " & strOrderBy

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                Using sdaData As New SqlDataAdapter(scmData)
                    dtData = New clsDtStocktakeDetails()
                    sdaData.Fill(dtData)
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dtData
    End Function

    ''' <summary>
    ''' Builds an AND-joined '=' filter from the parameters and returns every matching row. An empty
    ''' array returns the whole table.
    ''' </summary>
    Friend Shared Function GetDataTable(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        Dim dtData As clsDtStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)

                lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dtData = New clsDtStocktakeDetails()
                    sdaData.Fill(dtData)
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dtData
    End Function

    ''' <summary>
    ''' Combines the '=' filter of GetDataTable with an ORDER BY and returns every matching row in
    ''' that order.
    ''' </summary>
    Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        Dim dtData As clsDtStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)

                lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            ' Appended after the WHERE because SQL requires ORDER BY to follow it. With no
            ' parameters the query becomes "... FROM [StocktakeDetails] ORDER BY " followed by
            ' strOrderBy.
            strSQL &= " ORDER BY " & strOrderBy

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dtData = New clsDtStocktakeDetails()
                    sdaData.Fill(dtData)
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        Return dtData
    End Function

    ''' <summary>
    ''' Returns all rows that match the parameters, comparing strings with LIKE and other values
    ''' with '='. It is the table counterpart of GetDataRowLike and returns every match instead of
    ''' only the first.
    ''' </summary>
    Friend Shared Function GetDataTableLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        Dim dtData As clsDtStocktakeDetails

        Try
            Dim aspParam As SqlParameter
            Dim lstParams As New List(Of String)
            Dim strSQL$ = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"

            For Each aspParam In aspParams
                If Not aspParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                ' For example, a string value "%A%" for "@ItemNumber" gives "[ItemNumber] LIKE
                ' @ItemNumber", which matches any item number containing A.
                If TypeOf aspParam.Value Is String Then
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] LIKE " & aspParam.ParameterName)
                Else
                    lstParams.Add("[" & aspParam.ParameterName.Trim("@"c) & "] = " & aspParam.ParameterName)
                End If
            Next

            If lstParams.Count > 0 Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")

            Using scmData As New SqlCommand(strSQL, scConnection, stTransaction)
                scmData.Parameters.AddRange(aspParams)
                Using sdaData As New SqlDataAdapter(scmData)
                    dtData = New clsDtStocktakeDetails()
                    sdaData.Fill(dtData)
                End Using
            End Using

        Catch sqlExc As System.Threading.ThreadAbortException
            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
        End Try

        ' Reached only after Fill succeeds; failures leave through the Catch blocks instead.
        Return dtData
    End Function

End Class
