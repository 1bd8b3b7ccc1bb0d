' Reads rows of the InterfaceMappings table through SqlClient and returns them as the typed
' classes clsDsInterfaceMappings, clsDtInterfaceMappings or clsDrInterfaceMappings. Every method
' builds a SELECT over the same seven columns. It may add a WHERE clause, either built from the
' names of caller-supplied SqlParameters or a fixed filter on ID, and may append caller-supplied
' ORDER BY text. A SqlDataAdapter then fills the typed result. All overloads except GetRecordLike
' attach the caller's SqlTransaction, so the read joins work already open on that connection. Any
' failure other than a thread abort is rethrown as an ApplicationException that carries the method
' and table names and keeps the original exception as InnerException.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbInterfaceMappings

#Region " Search Stored Procedures "

#Region " GetRecordLike "

    ''' <summary>
    ''' Returns a data set whose InterfaceMappings table holds every row that matches all supplied
    ''' parameters. String values are matched with LIKE and values of any other type with =. With no
    ''' parameters the SELECT has no WHERE and the whole table is read. This overload takes no
    ''' transaction, so the command runs without one, and SqlClient refuses such a command while the
    ''' connection has a pending local transaction.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Try

            Dim strSQL As String

            ' Collects one predicate per parameter. They are later joined with AND, so a row must
            ' satisfy every parameter.
            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            ' The typed classes are filled from these seven columns. The same list is repeated in
            ' every method of this class, so a column change must be made in each one.
            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                ' The column name is derived from the parameter name, so a name without '@' is
                ' rejected up front. This exception is raised inside the Try, so the caller
                ' receives it wrapped in the ApplicationException built by the general Catch
                ' below.
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                ' String values produce a LIKE predicate so callers can pass wildcards. For
                ' example, @SourceValue = "AB%" yields [SourceValue] LIKE @SourceValue and matches
                ' any value that starts with AB. Values of any other type, including Nothing or
                ' DBNull, produce an equality test.
                If TypeOf pInfo.Value Is String Then
                    ' Trim strips '@' from both ends of the name to form the bracketed column
                    ' name, so @InterfaceID becomes [InterfaceID]. The name must therefore match a
                    ' column of InterfaceMappings, or the server rejects the statement.
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pInfo.ParameterName)
                Else
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
                End If
            Next
            ' Example: parameters @InterfaceID (a Guid) and @SourceValue ("X%") give ... WHERE
            ' [InterfaceID] = @InterfaceID AND [SourceValue] LIKE @SourceValue. An empty list
            ' leaves the statement unfiltered.
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                ' The parameter objects named in the WHERE text are attached here, so each
                ' placeholder in the SQL has a matching value. The SQL text holds only names,
                ' never the values themselves.
                cmdToExecute.Parameters.AddRange(aspParams)
                ' If the connection is closed, Fill opens it and closes it again afterwards. An
                ' already open connection is left open.
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetRecordLike = New clsDsInterfaceMappings
                    ' Filling under the table name InterfaceMappings puts the rows into the data
                    ' set's table of that name rather than into a new default-named table.
                    daTable.Fill(GetRecordLike, "InterfaceMappings")
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            ' A thread abort is rethrown unchanged, so the general handler below does not wrap it.
            Throw
        Catch Ex As Exception
            ' All other errors, including the missing '@' check above, are wrapped with context
            ' text, and the original exception is kept as InnerException.
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#End Region

#Region " GetDataRow Stored Procedures "

#Region " GetDataRow "

    ''' <summary>
    ''' Returns the first row of the unfiltered table. When the table is empty it returns Nothing,
    ''' because the function ends without assigning a result. Row order is whatever the server
    ''' returns, since the SELECT has no ORDER BY.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDrInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                ' Binding the command to the caller's transaction lets the read run on a
                ' connection with an open transaction and see that transaction's own changes.
                ' Passing Nothing runs the read outside any transaction.
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    ' The typed table is filled and only row 0 is returned; any further rows are
                    ' discarded. The cast relies on clsDtInterfaceMappings creating its rows as
                    ' clsDrInterfaceMappings.
                    Using dt As New clsDtInterfaceMappings
                        daTable.Fill(dt)
                        If dt.Rows.Count > 0 Then Return CType(dt.Rows(0), clsDrInterfaceMappings)
                    End Using
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataRow Optional Parameters "

    ''' <summary>
    ''' Returns the first row whose columns equal every supplied parameter value, or Nothing when no
    ''' row matches. Unlike the Like variants, string values are also matched with =, so wildcard
    ''' characters are compared literally.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                ' Every parameter becomes an equality test on the column named after it. For
                ' example, @ID with a Guid value yields [ID] = @ID.
                aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    Using dt As New clsDtInterfaceMappings
                        daTable.Fill(dt)
                        ' When several rows match, only the first one the server returns is kept.
                        If dt.Rows.Count > 0 Then Return CType(dt.Rows(0), clsDrInterfaceMappings)
                    End Using
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataRowLike Optional Parameters "

    ''' <summary>
    ''' Filters like GetRecordLike (LIKE for strings, = otherwise) but runs inside the caller's
    ''' transaction. It returns only the first matching row, or Nothing when none match.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                ' Example: @DestinationValue = "%X" selects rows whose DestinationValue ends in X,
                ' and the first of these is returned.
                If TypeOf pInfo.Value Is String Then
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pInfo.ParameterName)
                Else
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
                End If
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    Using dt As New clsDtInterfaceMappings
                        daTable.Fill(dt)
                        If dt.Rows.Count > 0 Then Return CType(dt.Rows(0), clsDrInterfaceMappings)
                    End Using
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid) As clsDrInterfaceMappings
        Dim strSQL As String

        Try

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                ' AddWithValue infers the SQL type from the Guid value, so @ID is bound as a
                ' uniqueidentifier.
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    Using dt As New clsDtInterfaceMappings
                        daTable.Fill(dt)
                        If dt.Rows.Count > 0 Then Return CType(dt.Rows(0), clsDrInterfaceMappings)
                    End Using
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataTable Stored Procedures "

#Region " GetDataTable "

    ''' <summary>
    ''' Returns a typed table holding every row of InterfaceMappings, in the order the server
    ''' returns them.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    ' Assigning to the function name sets the return value. The typed table exists
                    ' before Fill runs, so the adapter fills its typed columns instead of building
                    ' an untyped table.
                    GetDataTable = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTable)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function
#End Region

#Region " GetDataTableSort "

    ''' <summary>
    ''' Returns every row ordered by strOrderBy. That text is appended verbatim after ORDER BY, so
    ''' it must be a complete, valid ordering clause over the selected columns, for example
    ''' "[SourceValue] DESC, [ID]". An empty string leaves a dangling ORDER BY, and the server
    ''' rejects the statement.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] ORDER BY " & strOrderBy

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTableSort = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTableSort)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataTable Optional Parameters "

    ''' <summary>
    ''' Returns every row whose columns equal all supplied parameter values. With no parameters it
    ''' reads the whole table.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                ' Matching is by equality only. A string parameter such as @SourceValue = "A%"
                ' matches only the literal text A%.
                aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTable = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTable)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataTableSort Optional Parameters "

    ''' <summary>
    ''' Combines the equality filter of the parameterised GetDataTable with caller-supplied
    ''' ordering.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            ' ORDER BY must follow the WHERE clause in SQL, so the ordering text is appended only
            ' after the filter has been built. Reversing these steps would produce invalid SQL
            ' whenever parameters are given.
            strSQL &= " ORDER BY " & strOrderBy

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTableSort = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTableSort)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataTableLike Optional Parameters "

    ''' <summary>
    ''' Returns all rows that match every parameter, inside the caller's transaction. String values
    ''' are matched with LIKE and all other values with =.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                ' The choice is made from the parameter's Value, not from its SqlDbType. A
                ' parameter holding a string value therefore uses LIKE whatever SqlDbType it
                ' carries.
                If TypeOf pInfo.Value Is String Then
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pInfo.ParameterName)
                Else
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
                End If
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTableLike = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTableLike)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataTableLikeSort Optional Parameters "

    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                If TypeOf pInfo.Value Is String Then
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & pInfo.ParameterName)
                Else
                    aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
                End If
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            strSQL &= " ORDER BY " & strOrderBy

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTableLikeSort = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTableLikeSort)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Returns a typed table holding the row with the given ID. When no row has that ID the table
    ''' is empty, so callers get an empty table rather than Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid) As clsDtInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTable = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTable)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks up rows by ID and applies the given ordering. Because the filter is on ID, the
    ''' ordering matters only if several rows share that ID. strOrderBy follows the same rules as in
    ''' GetDataTableSort and is placed after the WHERE clause.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid) As clsDtInterfaceMappings
        Dim strSQL As String

        Try

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataTableSort = New clsDtInterfaceMappings
                    daTable.Fill(GetDataTableSort)
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataSet Stored Procedures "

#Region " GetDataSet "

    ''' <summary>
    ''' Returns a typed data set whose InterfaceMappings table holds the whole table, read inside
    ''' the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataSet = New clsDsInterfaceMappings
                    daTable.Fill(GetDataSet, "InterfaceMappings")
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataSet Sort "

    ''' <summary>
    ''' Reads the whole table into the data set's InterfaceMappings table, ordered by strOrderBy,
    ''' which is appended verbatim after ORDER BY.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsInterfaceMappings

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] ORDER BY " & strOrderBy

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataSetSort = New clsDsInterfaceMappings
                    daTable.Fill(GetDataSetSort, "InterfaceMappings")
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#Region " GetDataSet Optional Parameters "

    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Try

            Dim strSQL As String

            Dim aryWhere As New List(Of String)
            Dim pInfo As SqlParameter

            strSQL = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            For Each pInfo In aspParams
                If Not pInfo.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pInfo.ParameterName)
                End If
                aryWhere.Add("[" & pInfo.ParameterName.Trim(New Char() {"@"c}) & "] = " & pInfo.ParameterName)
            Next
            If aryWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(aryWhere.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = scConnection.CreateCommand
                cmdToExecute.Transaction = stTransaction
                cmdToExecute.CommandText = strSQL
                cmdToExecute.CommandType = CommandType.Text
                cmdToExecute.Parameters.AddRange(aspParams)
                Using daTable As New SqlDataAdapter(cmdToExecute)
                    GetDataSet = New clsDsInterfaceMappings
                    daTable.Fill(GetDataSet, "InterfaceMappings")
                End Using
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & Ex.Message, Ex)
        End Try
    End Function

#End Region

#End Region

End Class
