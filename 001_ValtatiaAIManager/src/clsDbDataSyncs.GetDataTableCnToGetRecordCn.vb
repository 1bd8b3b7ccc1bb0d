' Reads rows from the DataSyncs table into a new clsDtDataSyncs (a DataTable) or clsDsDataSyncs (a
' DataSet), in variants that differ by filter, sort and container. Filtered variants turn each
' SqlParameter into a WHERE term named after the parameter without its '@', join the terms with
' AND, and bind those same parameter objects to the command. Like variants compare string values
' with LIKE. Sort variants append the caller's ORDER BY text as it stands, and Guid variants
' filter on [ID] only. Every method selects the same thirteen columns in the same order, fills
' through a SqlDataAdapter on the caller's connection, and wraps every failure except a thread
' abort in an ApplicationException that keeps the original as its inner exception.
Imports System.Data.SqlClient


Partial Friend NotInheritable Class clsDbDataSyncs


#Region " Select "


    ''' <summary>
    ''' Populate a datatable with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtDataSyncs
        ' Builds the statement in a fixed order: the select list, an optional WHERE built from the
        ' parameters, then ORDER BY. The sort clause therefore always comes last. With no
        ' parameters the WHERE is skipped and the whole table comes back sorted.
        Try
            Dim dtData As clsDtDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            ' Fill maps result columns onto the table's columns by name, so renaming or aliasing a
            ' column here changes which column of clsDtDataSyncs receives its values.
            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    ' Rejects the whole call before any SQL runs. The generic catch below wraps
                    ' this exception again, so callers see it nested inside the GetDataTable error
                    ' message.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Add to where statement
                aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            ' strOrderBy is added as raw SQL text, not as a parameter, so it must already be a
            ' valid ORDER BY list such as "[DateCreated] DESC". An empty string leaves a bare
            ' ORDER BY, and the server rejects the statement.
            strSelectStatement &= " ORDER BY " & strOrderBy

            ' The connection belongs to the caller and is not disposed here. Fill opens it if it
            ' is closed and closes it again afterwards, and it leaves an already open connection
            ' open.
            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                ' AddRange attaches the caller's own SqlParameter objects to this command. A
                ' SqlParameter can belong to only one parameter collection, so each call needs
                ' fresh parameter instances; reusing the same ones in a second call raises an
                ' ArgumentException.
                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dtData = New clsDtDataSyncs()
                    ' A new table is created on every call, so rows never build up across calls.
                    ' When nothing matches, the result is an empty table, not Nothing.
                    sqlAdaptor.Fill(dtData)
                End Using

            End Using

            Return dtData

        Catch ex As Threading.ThreadAbortException

            ' Rethrown unchanged so that a thread abort keeps its own type instead of being
            ' wrapped in the ApplicationException below.
            Throw

        Catch ex As Exception

            ' Every DataTable variant reports the same GetDataTable prefix. The inner exception
            ' carries the original SQL or validation error.
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function

    ''' <summary>
    ''' Populate a datatable with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtDataSyncs
        ' Follows the same flow as GetDataTableSort without the ORDER BY. The one difference is
        ' that each term's operator depends on the runtime type of the parameter's value: a String
        ' gives LIKE, and anything else, including Nothing or DBNull, gives =.
        Try
            Dim dtData As clsDtDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Decide whether to use equality or LIKE comparison
                If TypeOf aspParam.Value Is String Then
                    ' Add to where statement
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aspParam.ParameterName)
                Else
                    ' Example: @ObjectDataKey = "ORD%" and @IsProcessed = False produce WHERE
                    ' [ObjectDataKey] LIKE @ObjectDataKey AND [IsProcessed] = @IsProcessed. The
                    ' code adds no wildcards itself; they come only from the caller's string.
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dtData = New clsDtDataSyncs()
                    sqlAdaptor.Fill(dtData)
                End Using

            End Using

            Return dtData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a datatable with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtDataSyncs
        ' Combines the per-parameter LIKE or = choice of GetDataTableLike with the trailing ORDER
        ' BY of GetDataTableSort.
        Try
            Dim dtData As clsDtDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Decide whether to use equality or LIKE comparison
                If TypeOf aspParam.Value Is String Then
                    ' Add to where statement
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aspParam.ParameterName)
                Else
                    ' Trim removes every leading and trailing '@', so "@@Key" and "@Key@" both
                    ' name the column [Key]. The placeholder on the right keeps the parameter name
                    ' unchanged.
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            ' ORDER BY must follow the joined WHERE terms. Appending it before the loop would put
            ' WHERE after ORDER BY and make the SQL invalid as soon as any parameter is given.
            strSelectStatement &= " ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dtData = New clsDtDataSyncs()
                    sqlAdaptor.Fill(dtData)
                End Using

            End Using

            Return dtData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a datatable with the specified record
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDtDataSyncs
        ' A lookup by [ID] with constant query text and a single bound Guid, so there is no '@'
        ' check and no WHERE building. An ID with no row returns an empty table.
        Try
            Dim dtData As clsDtDataSyncs
            Dim strSelectStatement As String

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                ' AddWithValue infers the SQL type from the Guid. Because this parameter is
                ' created here, repeated calls with the same ID never meet the one-collection rule
                ' that applies to the ParamArray variants.
                sqlCommand.Parameters.AddWithValue("@ID", guidID)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dtData = New clsDtDataSyncs()
                    sqlAdaptor.Fill(dtData)
                End Using

            End Using

            Return dtData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a datatable with the specified record
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDtDataSyncs
        Try
            Dim dtData As clsDtDataSyncs
            Dim strSelectStatement As String

            ' The ORDER BY only orders rows that share the given ID, since the filter is fixed to
            ' [ID] = @ID.
            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddWithValue("@ID", guidID)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dtData = New clsDtDataSyncs()
                    sqlAdaptor.Fill(dtData)
                End Using

            End Using

            Return dtData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with all data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsDataSyncs
        ' Reads the whole table, unfiltered, into a new clsDsDataSyncs. No parameters are
        ' involved, so the command text is constant.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    ' The second argument names the target table, so rows go into the dataset's
                    ' DataSyncs table, which Fill creates if the dataset does not already contain
                    ' it.
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' All DataSet variants share the GetDataSet prefix, while the GetRecord methods
            ' further down use their own.
            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function

    ''' <summary>
    ''' Populate a dataset with all data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDsDataSyncs
        ' Works like GetDataSet with strOrderBy appended. Rows are added to the DataSyncs table in
        ' the order the server returns them, so the table's row order follows the sort.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function

    ''' <summary>
    ''' Populate a dataset with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' Builds the equality-only filter exactly as GetDataTableSort does, minus the sort, and
        ' fills the DataSyncs table of a new dataset instead of a standalone table.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    ' Names are checked while the terms are built, so one bad name anywhere in the
                    ' list stops the call before a command exists, even when the earlier
                    ' parameters were valid.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Add to where statement
                aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                ' The WHERE text refers only to names, and values reach the server only through
                ' this collection. Because each term was built from one of these same parameters,
                ' every placeholder has a matching parameter.
                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' Adds an equality filter and an ORDER BY and returns a DataSet. With an empty ParamArray
        ' it sends the same SQL as GetDataSetSort(strOrderBy, scConnection).
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Add to where statement
                aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            ' Appended after the WHERE for the same reason as in GetDataTableLikeSort.
            strSelectStatement &= " ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' The DataSet form of GetDataTableLike: String values are compared with LIKE and all other
        ' values with =, and the rows then fill the DataSyncs table.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Decide whether to use equality or LIKE comparison
                If TypeOf aspParam.Value Is String Then
                    ' Add to where statement
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aspParam.ParameterName)
                Else
                    ' A parameter whose value is DBNull.Value or Nothing takes this branch and
                    ' becomes an = term, because neither is a String.
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with selected data from the specified table
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' The most general DataSet reader: each parameter gives a LIKE or = term, the terms are
        ' joined with AND, and the caller's ORDER BY follows.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Decide whether to use equality or LIKE comparison
                If TypeOf aspParam.Value Is String Then
                    ' Add to where statement
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aspParam.ParameterName)
                Else
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            ' Example: strOrderBy "[DateCreated]" with one String parameter @ObjectDataType ends
            ' the statement with WHERE [ObjectDataType] LIKE @ObjectDataType ORDER BY
            ' [DateCreated].
            strSelectStatement &= " ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with specified record
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsDataSyncs
        ' The DataSet counterpart of the Guid overload of GetDataTable: the same constant query
        ' and the single bound @ID.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddWithValue("@ID", guidID)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function

    ''' <summary>
    ''' Populate a dataset with specified record
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsDataSyncs
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String

            ' As in the Guid overload of GetDataTableSort, the sort only orders rows that share
            ' the one ID.
            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddWithValue("@ID", guidID)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with specified record
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsDataSyncs
        ' Sends the same query and does the same fill as GetDataSet(scConnection, guidID). Only
        ' the error prefix differs, which shows which entry point failed.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddWithValue("@ID", guidID)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            ' A dataset is returned even when no row matches, so a missing record shows up only as
            ' an empty DataSyncs table.
            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with selected record(s). Always uses equality for parameter comparison.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' Builds the same equality-only statement as the ParamArray overload of GetDataSet and
        ' returns every matching row, not just the first one.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Add to where statement
                aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                ' Same ownership rule as the other ParamArray variants: the parameter objects stay
                ' attached to this command's collection after the call.
                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function


    ''' <summary>
    ''' Populate a dataset with selected record(s). Uses LIKE for string parameter comparison.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs
        ' Builds the same statement as GetDataSetLike and fills the dataset the same way, but
        ' reports failures under the GetRecord prefix.
        Try
            Dim dsData As clsDsDataSyncs
            Dim strSelectStatement As String
            Dim aspParam As SqlParameter
            Dim aswWhereStatement As New List(Of String)

            strSelectStatement = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

            ' Add params
            For Each aspParam In aspParams
                ' Check for leading "@"
                If aspParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
                End If
                ' Decide whether to use equality or LIKE comparison
                If TypeOf aspParam.Value Is String Then
                    ' Add to where statement
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aspParam.ParameterName)
                Else
                    ' Example: a Guid-valued @InterfaceID together with a String @ObjectEventType
                    ' gives [InterfaceID] = @InterfaceID AND [ObjectEventType] LIKE
                    ' @ObjectEventType.
                    aswWhereStatement.Add("[" & aspParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aspParam.ParameterName)
                End If
            Next

            ' Complete where statement
            If aswWhereStatement.Count > 0 Then strSelectStatement &= " WHERE " & Join(aswWhereStatement.ToArray(), " AND ")

            Using sqlCommand As New SqlCommand(strSelectStatement, scConnection)

                sqlCommand.Parameters.AddRange(aspParams)

                Using sqlAdaptor As New SqlDataAdapter(sqlCommand)
                    dsData = New clsDsDataSyncs()
                    sqlAdaptor.Fill(dsData, "DataSyncs")
                End Using

            End Using

            Return dsData

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' The prefix does not say whether the failure came from GetRecord or GetRecordLike;
            ' the inner exception carries the details.
            Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)

        End Try
    End Function

#End Region


End Class
