Partial Friend NotInheritable Class clsDbOrders

#Region " Class Methods "

    ''' <summary>
    ''' Gets a single data row of type clsDrOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrOrders

        ' Stays Nothing when no row matches, so callers must test for Nothing before use.
        Dim drData As clsDrOrders = Nothing

        ' Any failure except ThreadAbortException leaves this method as an ApplicationException,
        ' with the original error, for example a SqlException for an unknown column, kept as
        ' InnerException.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                ' The parameter name doubles as the column name, so it must be "@" plus a column
                ' of [Orders]; "@OrderNumber" becomes the condition "[OrderNumber] =
                ' @OrderNumber". This exception is raised inside the Try, so the caller receives
                ' it wrapped in the outer ApplicationException rather than on its own.
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' Trim strips every "@" from both ends, so "@@Reference" also yields
                ' "[Reference]". Because one name serves as both column and parameter, a column
                ' can be filtered only once per call. Two parameters with the same name declare
                ' the same variable twice, which SQL Server rejects.
                strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            ' With an empty parameter array no WHERE clause is added, so the query covers the
            ' whole table. AddRange below attaches the caller's SqlParameter objects to this
            ' command, and a SqlParameter can belong to only one collection at a time. Callers
            ' therefore need new SqlParameter instances for each call.
            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                ' Fill opens scConnection if it is closed and closes it again afterwards. A
                ' connection that was already open is left open, so either state is accepted.
                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtData As New clsDtOrders()

                        'Fill the DataTable.
                        daAdapter.Fill(dtData)
                        ' Only the first row is kept and any further matches are dropped. With no
                        ' ORDER BY, which row comes first is left to SQL Server. When nothing
                        ' matches, drData stays Nothing.
                        If (dtData.Rows.Count > 0) Then drData = CType(dtData.Rows(0), clsDrOrders)

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

        Return drData

    End Function
    ''' <summary>
    ''' Gets a single data row of type clsDrOrders from the database using a LIKE condition.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrOrders

        ' Works like GetDataRow except that String values are matched with LIKE; returns Nothing
        ' when no row matches and keeps only the first row otherwise.
        Dim drData As clsDrOrders = Nothing

        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' Only values whose runtime type is String get LIKE. Guid, Boolean, Date, numeric,
                ' SqlString, Nothing and DBNull.Value values all fall through to "=". Wildcards
                ' such as % and _ must be in the value itself: "ABC%" matches values starting with
                ' ABC, while "ABC" with no wildcard gives no partial matching.
                If TypeOf spParam.Value Is String Then
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtData As New clsDtOrders()

                        'Fill the DataTable.
                        daAdapter.Fill(dtData)
                        If (dtData.Rows.Count > 0) Then drData = CType(dtData.Rows(0), clsDrOrders)

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

        Return drData

    End Function
    ''' <summary>
    ''' Gets a single data row of type clsDrOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="guidID">The ID of the record to be selected.</param>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid) As clsDrOrders

        ' Looks up an order by [ID] and returns Nothing when no row has that ID.
        Dim drData As clsDrOrders = Nothing

        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] " & _
             "WHERE [ID] = @ID"

            ' AddWithValue infers the SQL type UniqueIdentifier from the Guid value.
            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    Using dtData As New clsDtOrders()

                        'Fill the DataTable.
                        daAdapter.Fill(dtData)
                        If (dtData.Rows.Count > 0) Then drData = CType(dtData.Rows(0), clsDrOrders)

                    End Using

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

        Return drData

    End Function

    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection) As clsDtOrders

        ' Reads every row of [Orders]; with no ORDER BY the row order is not guaranteed. On
        ' failure the new table is not returned, because the error is always rethrown wrapped.
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTable = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection) As clsDtOrders

        ' strOrderBy goes into the SQL text as given, not as a parameter, so it must be a valid
        ' ORDER BY list for [Orders], for example "[DateCreated] DESC, [OrderNumber]". An empty
        ' string or Nothing leaves "ORDER BY" with nothing after it. SQL Server rejects that, and
        ' the error surfaces as the ApplicationException below.
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] " & _
             "ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTableSort = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders

        ' Applies the same equality filters as GetDataRow but returns every matching row; when
        ' none match, the result is an empty table rather than Nothing.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTable = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders

        ' Filters with "=" conditions and then sorts; an empty parameter array sorts the whole
        ' table.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            ' ORDER BY must follow the WHERE clause, so it is appended only after the conditions,
            ' giving for example "... FROM [Orders] WHERE [CustomerID] = @CustomerID ORDER BY
            ' [DateCreated]". strOrderBy is inserted verbatim, so an empty value makes the
            ' statement invalid.
            strSQL &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTableSort = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database using a LIKE condition.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders

        ' Applies LIKE to String values and "=" to all others, returning every match as a table,
        ' empty when none match.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' Same rule as in GetDataRowLike: only String values get LIKE, so wildcards must
                ' be part of the value.
                If TypeOf spParam.Value Is String Then
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTableLike = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTableLike)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database using a LIKE condition.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders

        ' LIKE filtering followed by sorting; the ORDER BY text is appended after the conditions.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                If TypeOf spParam.Value Is String Then
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            ' Appended after the LIKE and "=" conditions for the same reason; strOrderBy is
            ' inserted verbatim.
            strSQL &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTableLikeSort = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTableLikeSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="guidID">The ID of the record to be selected.</param>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid) As clsDtOrders

        ' Returns the rows whose [ID] equals guidID, or an empty table when none match.
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] " & _
             "WHERE [ID] = @ID"

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTable = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTable)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data table of type clsDtOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="guidID">The ID of the record to be selected.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid) As clsDtOrders

        ' The ORDER BY text follows the fixed "WHERE [ID] = @ID" clause; strOrderBy is inserted
        ' verbatim, so an empty value makes the statement invalid.
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] " & _
             "WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddWithValue("@ID", guidID)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataTableSort = New clsDtOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataTableSort)

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Gets a data set of type clsDsOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection) As clsDsOrders

        ' Loads the whole [Orders] table into a new clsDsOrders under the table name "Orders".
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                ' Fill with the source table name "Orders" puts the rows into the DataSet table of
                ' that name, creating it if clsDsOrders has none, so callers read them from
                ' Tables("Orders").
                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataSet = New clsDsOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataSet, "Orders")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data set of type clsDsOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection) As clsDsOrders

        ' As GetDataSet, with the rows sorted by strOrderBy.
        Try

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] " & _
             "ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataSetSort = New clsDsOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataSetSort, "Orders")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data set of type clsDsOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsOrders

        ' Equality filters as in GetDataTable, but the rows go into the "Orders" table of a new
        ' clsDsOrders.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataSet = New clsDsOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataSet, "Orders")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data set of type clsDsOrders from the database.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    ''' <param name="strOrderBy">An SQL ORDER BY clause to determine the sort order.</param>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsOrders

        ' Equality filters plus sorting, loaded into the "Orders" table of a new clsDsOrders.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
                 "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            ' Appended after the WHERE clause, as ORDER BY must come last; strOrderBy is inserted
            ' verbatim.
            strSQL &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataSetSort = New clsDsOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataSetSort, "Orders")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function
    ''' <summary>
    ''' Gets a data set of type clsDsOrders from the database using a LIKE condition.
    ''' </summary>
    ''' <param name="scConnection">A valid SqlConnection object.</param>
    ''' <param name="aspParams">An array of SqlParameters used to match and retrieve a specific row.</param>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsOrders

        ' LIKE for String values and "=" for all others, loaded into the "Orders" table of a new
        ' clsDsOrders.
        Try

            'List to hold the conditions.
            Dim strConditions As New List(Of String)

            'The SQL Select string.
            Dim strSQL As String = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], " & _
             "[Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"

            'Loop through the params and add them to the conditions list.
            For Each spParam As SqlClient.SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' Only String values get LIKE. A Nothing or DBNull.Value gets "=", which matches
                ' no NULL column under SQL Server's default ANSI_NULLS setting.
                If TypeOf spParam.Value Is String Then
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    strConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If

            Next

            'If there are any conditions, add them to the command.
            If strConditions.Count > 0 Then _
                strSQL &= " WHERE " & Join(strConditions.ToArray, " AND ")

            Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

                'Add the parameters.
                scCommand.Parameters.AddRange(aspParams)

                Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)

                    'Create the DataSet.
                    GetDataSetLike = New clsDsOrders()

                    'Fill the DataSet.
                    daAdapter.Fill(GetDataSetLike, "Orders")

                End Using

            End Using

        Catch ex As System.Threading.ThreadAbortException

            'ThreadAbortException is raised on EndResponse so ignore it.
            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)

        End Try

    End Function

#End Region

End Class
