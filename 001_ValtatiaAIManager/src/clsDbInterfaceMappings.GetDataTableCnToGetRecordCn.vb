' Builds SELECT statements over the InterfaceMappings table and fills either the typed
' clsDtInterfaceMappings table or the typed clsDsInterfaceMappings dataset with the same seven
' columns. The ParamArray variants turn each caller-supplied SqlParameter into a WHERE condition
' on the column named after the parameter, so @MappingTypeID filters [MappingTypeID], and they
' join the conditions with AND. The Like variants use LIKE instead of "=" for string values. The
' Guid variants filter on [ID] through one @ID parameter. The Sort variants append caller-supplied
' ORDER BY text only after IsValidOrderByClause accepts it, and every query method wraps failures
' other than ThreadAbortException in an ApplicationException whose InnerException is the original.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports System.Text.RegularExpressions


Partial Friend NotInheritable Class clsDbInterfaceMappings

#Region " public database access "

#Region " public static methods - native DataTables "

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        ' Any exception raised while building or running the query is caught by the general
        ' handler at the end and rewrapped, including the ApplicationException thrown below for a
        ' badly named parameter, so callers always receive an ApplicationException.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            ' Holds one SQL condition per parameter, in ParamArray order, which is also the order
            ' the conditions appear in the WHERE clause.
            Dim lstParameters As New List(Of String)

            ' An empty ParamArray skips this loop and leaves the list empty, so no WHERE clause is
            ' added and every row of the table is returned.
            For Each par As SqlParameter In aspParams

                ' The column name is derived from the parameter name, so the name must carry the
                ' '@' prefix that SQL Server expects for a parameter placeholder in the generated
                ' text.
                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                ' Trim removes '@' from both ends of the name, so @SourceValue yields
                ' "[SourceValue] = @SourceValue"; the value itself never enters the SQL text and
                ' travels only through the parameter.
                lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)

            Next

            ' With parameters @InterfaceID and @MappingTypeID the statement ends in " WHERE
            ' [InterfaceID] = @InterfaceID AND [MappingTypeID] = @MappingTypeID", so a row must
            ' satisfy all conditions.
            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            ' The command runs on the caller's connection; SqlDataAdapter.Fill opens a closed
            ' connection and closes it again afterwards, but leaves an already open connection
            ' open.
            Using scCommand As New SqlCommand(strSelect, scConnection)
                ' AddRange attaches the caller's own SqlParameter objects, which ADO.NET allows to
                ' belong to only one parameter collection at a time, so the same instances cannot
                ' go into another command while still attached to this one.
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    ' Filling a freshly created typed table means a query that matches nothing
                    ' returns an empty table rather than Nothing.
                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            ' A thread abort is rethrown as it is, so it is not turned into a data-access
            ' ApplicationException by the handler below.
            Throw

        Catch ex As Exception

            ' The driver's message is appended to the text and the original exception is kept as
            ' InnerException, so the SQL Server error stays visible to the caller.
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        ' Builds the same ANDed equality filter as the ParamArray GetDataTable, then appends the
        ' caller's ORDER BY text after the WHERE clause.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                ' The parameter names are checked before the sort text, so a bad name is reported
                ' even when the sort text is also invalid.
                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            ' ORDER BY text cannot be passed as a SQL parameter, so it is concatenated into the
            ' statement; this check first limits it to column names with an optional ASC or DESC.
            ' An empty strOrderBy fails the check, and Nothing makes Regex.IsMatch throw, which
            ' the general handler wraps.
            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' For strOrderBy "SourceValue DESC" and no parameters, the statement ends in "FROM
            ' [InterfaceMappings] ORDER BY SourceValue DESC".
            strSelect &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    ' The rows arrive in the order given by ORDER BY, and the table keeps that
                    ' order for callers that read the rows by index.
                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        ' Differs from the ParamArray GetDataTable only in how each condition is built: a
        ' string-valued parameter is compared with LIKE, so the caller places any % or _ wildcards
        ' inside the value itself.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                ' The test looks at the runtime type of Value, so a String gives LIKE while a
                ' Guid, a number or DBNull.Value gives "=". For @SourceValue set to "AB%" the
                ' condition is "[SourceValue] LIKE @SourceValue", matching every SourceValue that
                ' starts with AB. A string without wildcards matches only the exact text.
                If (TypeOf par.Value Is String) Then
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] LIKE " & par.ParameterName)
                Else
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)
                End If

            Next

            ' Equality and LIKE conditions are mixed freely here, because each parameter chose its
            ' own operator in the loop above.
            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings

        ' Combines the per-type LIKE or "=" conditions of GetDataTableLike with the validated
        ' ORDER BY used by GetDataTableSort.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                If (TypeOf par.Value Is String) Then
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] LIKE " & par.ParameterName)
                Else
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)
                End If

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            ' Validation happens after the WHERE text is built but before any command is created,
            ' so rejected sort text never reaches the server.
            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            strSelect &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                ' The parameter objects are bound by name, so their order in the collection does
                ' not need to match the order of the conditions in the SQL text.
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    ''' <remarks>This overload will return all fields with the record identified by the method parameter</remarks>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDtInterfaceMappings

        ' Looks up rows by a single [ID] value; a Guid that matches no row yields an empty table
        ' rather than an error.
        Try

            ' specify the SQL select statement to retrieve a record by primary key
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSelect, scConnection)
                ' AddWithValue infers the SQL type from the Guid argument, so @ID is sent as a
                ' uniqueidentifier.
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed DataTable containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed DataTable containing the requested data</returns>
    ''' <remarks>This overload will return all fields with the record identified by the method parameter</remarks>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDtInterfaceMappings

        ' Here the sort text is validated before the statement is built, unlike the ParamArray
        ' variants, which build the WHERE clause first; both reject bad sort text before any
        ' command exists.
        Try

            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' specify the SQL select statement to retrieve a record by primary key
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dtData As New clsDtInterfaceMappings
                    sdpAdapter.Fill(dtData)

                    Return dtData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

#End Region

#Region " public static methods - typed datasets "

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    ''' <remarks>This overload will return all records within the target table</remarks>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsInterfaceMappings

        ' Applies no filter and returns every row of the table inside the typed dataset.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Using scCommand As New SqlCommand(strSelect, scConnection)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    ' Passing "InterfaceMappings" makes the adapter load the rows into the dataset
                    ' table of that name, creating it if the dataset has none; without the name
                    ' the adapter would use its default table name "Table".
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    ''' <remarks>This overload will return all records within the target table</remarks>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDsInterfaceMappings

        ' An invalid sort string ends the method before any SQL is built, and the resulting
        ' ApplicationException is rewrapped by the handler at the end.
        Try

            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        ' Builds the same ANDed equality filter as the ParamArray GetDataTable, but returns the
        ' typed dataset filled under the table name InterfaceMappings.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)

            Next

            ' Each matching row must satisfy every condition, so adding a parameter can only
            ' narrow the result.
            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        ' Dataset counterpart of GetDataTableSort: filters first, then appends the validated ORDER
        ' BY text.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' The WHERE clause already comes before this point, which keeps the SQL order SELECT,
            ' FROM, WHERE, ORDER BY that SQL Server requires.
            strSelect &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        ' Dataset counterpart of GetDataTableLike: a string value gives a LIKE condition, and any
        ' other value gives "=".
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                ' Parameters @SourceValue = "X%" and @InterfaceID holding a Guid give "WHERE
                ' [SourceValue] LIKE @SourceValue AND [InterfaceID] = @InterfaceID".
                If (TypeOf par.Value Is String) Then
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] LIKE " & par.ParameterName)
                Else
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)
                End If

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        ' Dataset counterpart of GetDataTableLikeSort: LIKE or "=" conditions per value type, then
        ' the validated ORDER BY.
        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                If (TypeOf par.Value Is String) Then
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] LIKE " & par.ParameterName)
                Else
                    lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)
                End If

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            ' A sort such as "SourceValue; SELECT 1" contains a semicolon and so fails the
            ' pattern, raising "Invalid sort order" before the statement runs.
            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            strSelect &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    ''' <remarks>This overload will return all fields with the record identified by the method parameter</remarks>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsInterfaceMappings

        ' Looks up one [ID] value and returns the typed dataset; no match leaves the
        ' InterfaceMappings table empty instead of raising an error.
        Try

            ' specify the SQL select statement to retrieve a record by primary key
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Return a strongly-typed Dataset containing the requested data
    ''' </summary>
    ''' <returns>A strongly-typed Dataset containing the requested data</returns>
    ''' <remarks>This overload will return all fields with the record identified by the method parameter</remarks>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsInterfaceMappings

        ' Validates the sort text first, then builds the [ID] lookup with that ORDER BY attached.
        Try

            If (Not IsValidOrderByClause(strOrderBy)) Then
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' specify the SQL select statement to retrieve a record by primary key
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Runs the same [ID] query as the Guid GetDataSet; a missing record gives an empty
    ''' InterfaceMappings table rather than an exception, so callers must check the row count before
    ''' reading a row.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsInterfaceMappings

        Try

            ' specify the SQL select statement to retrieve a record by primary key
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSelect, scConnection)
                ' @ID is the only parameter, and it must match the placeholder in the statement
                ' text above exactly.
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            ' The message names GetRecord, so failures here can be told apart from the GetDataSet
            ' path that runs the same query.
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Builds the same ANDed equality filter as the ParamArray GetDataSet; nothing limits the
    ''' result to one row, so every matching row comes back, and an empty ParamArray returns the
    ''' whole table.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
    ByVal ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        Try

            ' specify the SQL select statement to retrieve all records
            Dim strSelect As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstParameters As New List(Of String)

            For Each par As SqlParameter In aspParams

                If (Not par.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & par.ParameterName)
                End If

                ' Unlike the Like variants, a string value here is compared with "=", so % and _
                ' in the value are matched literally.
                lstParameters.Add("[" & par.ParameterName.Trim("@"c) & "] = " & par.ParameterName)

            Next

            If (lstParameters.Count > 0) Then
                strSelect &= " WHERE " & Join(lstParameters.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSelect, scConnection)
                scCommand.Parameters.AddRange(aspParams)
                Using sdpAdapter As New SqlDataAdapter(scCommand)

                    Dim dsData As New clsDsInterfaceMappings
                    sdpAdapter.Fill(dsData, "InterfaceMappings")

                    Return dsData

                End Using
            End Using

        Catch threadEx As System.Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)

        End Try

    End Function

    ' accepts only column names (optionally bracketed or qualified) with ASC/DESC, separated by commas
    Private Shared Function IsValidOrderByClause(ByVal strOrderBy As String) As Boolean

        ' Anchored by ^ and $, the whole string must be one or more comma-separated items, each an
        ' optional dot-terminated qualifier, then a name of word characters with optional
        ' brackets, then optional ASC or DESC. "[dbo].[SourceValue] DESC, ID" passes, while an
        ' empty string, a trailing comma, or text with semicolons, quotes, spaces inside names or
        ' parentheses fails. IgnoreCase also accepts "asc" and "Desc".
        Return Regex.IsMatch(strOrderBy, "^\s*(\[?\w+\]?\.)?\[?\w+\]?(\s+(ASC|DESC))?\s*(,\s*(\[?\w+\]?\.)?\[?\w+\]?(\s+(ASC|DESC))?\s*)*$", RegexOptions.IgnoreCase)

    End Function

#End Region

End Class
