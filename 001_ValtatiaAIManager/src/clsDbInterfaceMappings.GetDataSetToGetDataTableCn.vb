' Reads rows of the InterfaceMappings table from SQL Server into the typed classes
' clsDsInterfaceMappings, clsDtInterfaceMappings and clsDrInterfaceMappings. Every query selects
' the same seven columns. The variants differ in three ways: filtering by an ID Guid, filtering by
' equality or LIKE conditions built from the names of the SqlParameters passed in, and an ORDER BY
' clause that GetOrderByClause checks against a fixed column list. The GetDataSet and GetRecord
' functions open and close their own connection from g_strConnectionString, while GetDataRow and
' GetDataTable run on a connection the caller supplies. All of them rethrow ThreadAbortException
' unchanged and wrap any other failure in an ApplicationException that keeps the original as its
' inner exception.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbInterfaceMappings

#Region "Select"

    ''' <summary>
    ''' Returns every row of the table in the order given by strOrderBy, for example "SourceValue
    ''' DESC, ID". The ORDER BY text is built inside the Try, so an ArgumentException from
    ''' GetOrderByClause for a bad column or direction reaches the caller wrapped in an
    ''' ApplicationException.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            ' Only the ORDER BY part comes from the caller, and GetOrderByClause rebuilds it from
            ' listed column names rather than pasting the caller's text in as given.
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] ORDER BY " & GetOrderByClause(strOrderBy)

            ' The connection is created and owned here, so it never outlives the call; the caller
            ' only needs g_strConnectionString to be set.
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        ' A fresh set is created for each call, so the result never carries rows
                        ' from an earlier query.
                        dsDs = New clsDsInterfaceMappings
                        ' The rows are loaded into the set's table named InterfaceMappings; if the
                        ' set has no table by that name, Fill adds one.
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                ' On the normal path the connection is closed here; when an exception skips this
                ' line, the enclosing Using still closes it.
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            ' A thread abort is rethrown as it is, so the general handler below does not turn it
            ' into an ApplicationException.
            Throw
        Catch ex As Exception
            ' Any other error is wrapped with a method prefix and kept as the inner exception, so
            ' the original message and stack trace stay available.
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        ' dsDs is always assigned before this Return is reached, because every failure leaves
        ' through one of the Catch blocks.
        Return dsDs

    End Function

    Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings
        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            ' One condition is built per parameter, in the order passed. They are joined with AND,
            ' so a row must match all of them.
            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                ' The name check runs before the connection is opened, so a bad name fails without
                ' touching the database. Its ApplicationException is then caught by the general
                ' handler below and wrapped a second time.
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If
                ' Trim removes @ from both ends of the name, so "@MappingTypeID" becomes the
                ' column [MappingTypeID]. Only the column name enters the SQL text; the value
                ' travels as the parameter.
                objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                    objParam.ParameterName)
            Next
            ' With an empty list the statement stays unfiltered, since joining zero items would
            ' leave a bare WHERE.
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' The caller's SqlParameter objects themselves are attached to the command, so
                    ' their names match the placeholders written into the WHERE text above.
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Combines the equality filter of GetDataSet with the ordering of GetDataSetSort. With no
    ''' parameters only the ORDER BY is appended, giving for example "... FROM [InterfaceMappings]
    ''' ORDER BY [ID]".
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"
            ' The WHERE conditions are built exactly as in GetDataSet with parameters, including
            ' the leading @ check.
            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If
                objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                    objParam.ParameterName)
            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            ' Ordering is appended last so that it follows any WHERE clause, as SQL requires.
            ' strOrderBy must not be Nothing or empty, or GetOrderByClause throws.
            strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Works like GetDataSet, except that a parameter whose value is a String is matched with LIKE
    ''' instead of =. The value is sent unchanged, so any % or _ wildcards must already be part of
    ''' it.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"
            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If

                ' The choice depends on the runtime type of Value: an Integer or Guid value gets
                ' =. A value of Nothing is not a String either, so it also gets =.
                If TypeOf objParam.Value Is String Then
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
                        objParam.ParameterName)
                Else
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                        objParam.ParameterName)
                End If

            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"
            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If

                ' This is the same type test as in GetDataSetLike: String values get LIKE, and all
                ' other values get =.
                If TypeOf objParam.Value Is String Then
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
                        objParam.ParameterName)
                Else
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                        objParam.ParameterName)
                End If

            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            ' Ordering goes after the WHERE text, so the sort keys apply only to the rows that
            ' passed the filter.
            strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    Friend Shared Function GetDataSet(ByVal guidID As Guid) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] " & _
                "WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' AddWithValue infers the SQL type from the Guid, so @ID is sent as a
                    ' uniqueidentifier value.
                    scCommand.Parameters.AddWithValue( _
                        "@ID", guidID)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Uses the same ID filter as GetDataSet(Guid), with an ORDER BY from GetOrderByClause placed
    ''' after the WHERE clause.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            ' The trailing space after "@ID" keeps the WHERE and ORDER BY clauses apart in the
            ' joined string.
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] " & _
                "WHERE [ID] = @ID " & _
                "ORDER BY " & GetOrderByClause(strOrderBy)

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue( _
                        "@ID", guidID)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Runs the same query as GetDataSet(Guid) and returns the whole set, not a single row; only
    ''' the prefix of the error message differs.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal guidID As Guid) As clsDsInterfaceMappings

        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] " & _
                "WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue( _
                        "@ID", guidID)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Uses the same equality filter as GetDataSet with parameters. The returned set holds every
    ''' match, so a caller that wants one record reads its first row.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings
        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If
                objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                    objParam.ParameterName)
            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Uses the same LIKE-or-equality filter as GetDataSetLike and returns a full set with every
    ''' matching row included.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings
        Dim dsDs As clsDsInterfaceMappings
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If

                If TypeOf objParam.Value Is String Then
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
                        objParam.ParameterName)
                Else
                    objWhere.Add( _
                        "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                        objParam.ParameterName)
                End If

            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dsDs = New clsDsInterfaceMappings
                        sdaAdapter.Fill(dsDs, "InterfaceMappings")
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return dsDs

    End Function

    ''' <summary>
    ''' Reads the whole table on the caller's connection and returns only its first row, or Nothing
    ''' when the table is empty. No ORDER BY is sent, so the server decides which row comes first.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrInterfaceMappings

        Dim drInterfaceMappings As clsDrInterfaceMappings = Nothing
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            ' The connection is neither opened nor closed here. SqlDataAdapter.Fill opens it if it
            ' is closed and closes it again afterwards, but leaves an already open connection
            ' open.
            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtInterfaceMappings As New clsDtInterfaceMappings
                        sdaAdapter.Fill(dtInterfaceMappings)
                        ' An empty result leaves drInterfaceMappings at Nothing, which callers
                        ' must check for before use.
                        If dtInterfaceMappings.Rows.Count > 0 Then
                            ' The cast relies on the typed table producing clsDrInterfaceMappings
                            ' rows. Otherwise DirectCast throws InvalidCastException, which the
                            ' handler below wraps.
                            drInterfaceMappings = DirectCast(dtInterfaceMappings.Rows(0), clsDrInterfaceMappings)
                        End If
                    End Using
                End Using
            End Using


        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return drInterfaceMappings

    End Function

    ''' <summary>
    ''' Applies the equality filter of GetDataSet on the caller's connection and returns the first
    ''' matching row, or Nothing. When several rows match, only the first one is returned.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings
        Dim drInterfaceMappings As clsDrInterfaceMappings = Nothing
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If
                objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                    objParam.ParameterName)
            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtInterfaceMappings As New clsDtInterfaceMappings
                        sdaAdapter.Fill(dtInterfaceMappings)
                        If dtInterfaceMappings.Rows.Count > 0 Then
                            drInterfaceMappings = DirectCast(dtInterfaceMappings.Rows(0), clsDrInterfaceMappings)
                        End If
                    End Using
                End Using
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return drInterfaceMappings

    End Function

    ''' <summary>
    ''' Applies the LIKE-or-equality filter of GetDataSetLike on the caller's connection and returns
    ''' the first match, or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings
        Dim drInterfaceMappings As clsDrInterfaceMappings = Nothing
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            Dim objWhere As New List(Of String)
            For Each objParam As SqlParameter In aspParams
                If Not objParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & _
                        objParam.ParameterName)
                End If

                ' A String value gets LIKE, so "AB%" for @SourceValue returns the first row found
                ' whose SourceValue starts with AB.
                If TypeOf objParam.Value Is String Then
                    objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
                    objParam.ParameterName)
                Else
                    objWhere.Add( _
                    "[" & objParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
                    objParam.ParameterName)
                End If

            Next
            If objWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(objWhere.ToArray, " AND ")
            End If

            ' The caller's connection is used in whatever state it is in, and Fill handles opening
            ' it as described for GetDataRow(SqlConnection).
            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtInterfaceMappings As New clsDtInterfaceMappings
                        sdaAdapter.Fill(dtInterfaceMappings)
                        If dtInterfaceMappings.Rows.Count > 0 Then
                            drInterfaceMappings = DirectCast(dtInterfaceMappings.Rows(0), clsDrInterfaceMappings)
                        End If
                    End Using
                End Using
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return drInterfaceMappings

    End Function

    ''' <summary>
    ''' Looks up by ID on the caller's connection and returns the first row with that ID, or Nothing
    ''' when the ID is not found.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDrInterfaceMappings
        Dim drInterfaceMappings As clsDrInterfaceMappings = Nothing
        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] " & _
                "WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddWithValue( _
                    "@ID", guidID)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtInterfaceMappings As New clsDtInterfaceMappings
                        sdaAdapter.Fill(dtInterfaceMappings)
                        If dtInterfaceMappings.Rows.Count > 0 Then
                            drInterfaceMappings = DirectCast(dtInterfaceMappings.Rows(0), clsDrInterfaceMappings)
                        End If
                    End Using
                End Using
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

        Return drInterfaceMappings

    End Function

    ''' <summary>
    ''' Returns the whole table, unsorted, as a typed table read on the caller's connection.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtInterfaceMappings

        Try
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings]"

            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Dim dtInterfaceMappings As New clsDtInterfaceMappings
                    sdaAdapter.Fill(dtInterfaceMappings)
                    ' Returning inside the Using blocks still disposes the command and the
                    ' adapter. The table is not in a Using, so it stays usable by the caller.
                    Return dtInterfaceMappings
                End Using
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Works like GetDataTable, with the rows ordered by the checked ORDER BY clause. The sort
    ''' string comes before the connection in the argument list.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDtInterfaceMappings

        Try
            ' GetOrderByClause runs while the SQL is being built, so a bad sort string fails
            ' before any command is sent.
            Dim strSQL As String = "SELECT " & _
                "[ID], " & _
                "[InterfaceID], " & _
                "[MappingTypeID], " & _
                "[SourceValue], " & _
                "[SourceDesc], " & _
                "[DestinationValue], " & _
                "[DestinationDesc] " & _
                "FROM [InterfaceMappings] " & _
                "ORDER BY " & GetOrderByClause(strOrderBy)

            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Dim dtInterfaceMappings As New clsDtInterfaceMappings
                    sdaAdapter.Fill(dtInterfaceMappings)
                    Return dtInterfaceMappings
                End Using
            End Using

        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: " & _
                "Error retrieving data from table ""InterfaceMappings"": " & _
                ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' These are the only column names GetOrderByClause accepts, and the spelling here is what goes
    ''' into the SQL, whatever case the caller used. A column added to the SELECT lists must also be
    ''' added here before it can be sorted on.
    ''' </summary>
    Private Shared ReadOnly s_astrSortColumns() As String = { _
        "ID", "InterfaceID", "MappingTypeID", "SourceValue", _
        "SourceDesc", "DestinationValue", "DestinationDesc"}

    ''' <summary>
    ''' Turns a caller's sort text into an ORDER BY list built only from known column names and the
    ''' words ASC or DESC. For example, "sourcevalue desc, [ID]" gives "[SourceValue] DESC, [ID]".
    ''' Any term it cannot parse makes it throw instead of passing the text through.
    ''' </summary>
    Private Shared Function GetOrderByClause(ByVal strOrderBy As String) As String
        If strOrderBy Is Nothing Then Throw New ArgumentNullException("strOrderBy")
        Dim objTerms As New List(Of String)
        ' Each comma-separated term is one sort key. An empty term, as in "ID," or an empty
        ' string, splits into no parts and is rejected.
        For Each strTerm As String In strOrderBy.Split(","c)
            ' A Nothing separator array splits on whitespace, and RemoveEmptyEntries drops runs of
            ' spaces, so "  ID   DESC " yields the two parts ID and DESC.
            Dim astrParts() As String = strTerm.Split(CType(Nothing, Char()), StringSplitOptions.RemoveEmptyEntries)
            ' A term may hold a column alone, or a column and a direction. A term with three
            ' parts, like "ID DESC x", is rejected.
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then
                Throw New ArgumentException("Invalid sort expression: " & strOrderBy, "strOrderBy")
            End If
            Dim strColumn As String = astrParts(0)
            ' Square brackets around the name are removed so that "[ID]" matches ID. "[]" has
            ' length 2 and is left as it is, so it fails the lookup.
            If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                strColumn = strColumn.Substring(1, strColumn.Length - 2)
            End If
            ' The match ignores case, and strMatch takes its spelling from the list rather than
            ' from the caller, so "interfaceid" becomes InterfaceID.
            Dim strMatch As String = Array.Find(s_astrSortColumns, _
                Function(s As String) String.Equals(s, strColumn, StringComparison.OrdinalIgnoreCase))
            If strMatch Is Nothing Then
                Throw New ArgumentException("Invalid sort column: " & astrParts(0), "strOrderBy")
            End If
            ' When no direction is given, none is written, so the server's default ascending order
            ' applies.
            Dim strDirection As String = ""
            If astrParts.Length = 2 Then
                If String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) Then
                    strDirection = " ASC"
                ElseIf String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
                    strDirection = " DESC"
                Else
                    Throw New ArgumentException("Invalid sort direction: " & astrParts(1), "strOrderBy")
                End If
            End If
            ' The column is bracketed again from the list entry, so only names from
            ' s_astrSortColumns reach the SQL text.
            objTerms.Add("[" & strMatch & "]" & strDirection)
        Next
        ' Terms keep the caller's order, which sets the sort priority: the first term sorts first
        ' and later terms break ties.
        Return String.Join(", ", objTerms)
    End Function

#End Region

End Class
