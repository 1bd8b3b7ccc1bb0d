' Runs read-only queries against the StocktakeDetails table and returns the rows in the typed
' classes clsDtStocktakeDetails, clsDsStocktakeDetails or clsDrStocktakeDetails. Each method
' builds one SELECT of the same nine columns. It may narrow that SELECT with a WHERE clause and
' may append a caller-supplied ORDER BY, then loads the result through a SqlDataAdapter. Filters
' come in three kinds: a single [ID] match on a Guid, an AND-joined equality test for each
' SqlParameter (its name minus the '@' serves as the column name), and Like variants that switch
' string-valued parameters to LIKE. Every method except GetDataRow opens and disposes its own
' connection from g_strConnectionString, while GetDataRow uses the connection it is given. Any
' failure other than a thread abort comes back as an ApplicationException that keeps the original
' as its inner exception.
Imports System.Data.SqlClient


Partial Friend NotInheritable Class clsDbStocktakeDetails

#Region "Procedures"

    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows meeting the whereclause LIKE condition from the DataSource as a DataTable
    '''   with the ability to sort
    ''' </summary>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <param name="aspParams">SQL parameters containing data for the WHERE clause.</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        ' The parameters themselves build the WHERE clause. Each name, with its '@' removed,
        ' becomes a bracketed column. A String value selects LIKE, and any other value selects
        ' equality. For example, @ItemName = "Bolt%" together with @IsUploaded = False gives
        ' "WHERE [ItemName] LIKE @ItemName AND [IsUploaded] = @IsUploaded". With strOrderBy "Qty
        ' DESC", the query then ends in "ORDER BY Qty DESC".
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            ' Holds one condition per parameter, in the order the parameters were passed. That
            ' order carries into the AND chain but does not change which rows match.
            Dim listWhere As New List(Of String)

            ' The same column list appears in every query of this class, so a change to the
            ' table's columns must be repeated in each SELECT string. Fill matches result columns
            ' to the typed table's columns by name.
            stSql = "" &
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" &
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                ' Names without a leading '@' are rejected before any SQL runs. The same name
                ' serves both as the placeholder in the SQL text and, once trimmed, as the column
                ' name, so a name such as "Qty" would leave a placeholder the server cannot bind.
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                If TypeOf spParam.Value Is String Then
                   ' Trim('@'c) strips '@' from both ends, so "@ItemNumber" becomes [ItemNumber].
                   ' Under LIKE, '%' and '_' in the value act as wildcards, and a value with no
                   ' wildcards behaves much like an exact match.
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                   ' A value of any other type, such as a Guid, Integer, Boolean, DBNull, or a
                   ' Value still set to Nothing, is not a String and so is compared with '='.
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            ' With no parameters, listWhere stays empty and no WHERE is added, so the call returns
            ' every row of the table in the requested order.
            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            ' strOrderBy is appended as raw SQL text, not bound as a parameter, so it must hold
            ' valid column names with optional ASC or DESC. An empty string leaves a bare "ORDER
            ' BY", which the server rejects and the catch below wraps.
            stSql = stSql & " ORDER BY " & strOrderBy

            ' The Using block disposes the connection even when Fill throws. The explicit Close
            ' further down runs only on success.
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    ' AddRange attaches the caller's own SqlParameter objects. ADO.NET refuses a
                    ' parameter that already belongs to another command's collection, so callers
                    ' need fresh parameter objects for each call instead of reusing those from an
                    ' earlier query.
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        ' The function name serves as the return variable. It is assigned a new
                        ' typed table before Fill so that Fill has a target to load into.
                        GetDataTableLikeSort = New clsDtStocktakeDetails
                        ' The cast makes Fill use its DataTable overload, which adds one row to
                        ' the typed table for each record the query returns.
                        sdaAdapter.Fill(CType(GetDataTableLikeSort, DataTable))
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' A thread abort is rethrown unchanged before the general handler below can wrap it,
            ' so code watching for ThreadAbortException still sees its real type. This catch has
            ' to stay above Catch ex As Exception, or the general one would match first.
            Throw
        Catch ex As Exception
            ' Any other failure, such as a bad parameter name, a SQL error from a column name or
            ' sort text, or a connection failure, becomes an ApplicationException. Its message
            ' appends the original text and its InnerException keeps the original error and stack
            ' trace.
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows from the DataSource based on a unique primary key 
    '''   value as a DataTable
    ''' </summary>
    ''' <param name="guidID">Value to match: [ID]</param>
    ''' <returns>DataTable</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataTable(ByVal guidID As Guid) As clsDtStocktakeDetails
        ' This is a single-key lookup: only @ID is bound and no caller text reaches the SQL. An ID
        ' with no matching row yields an empty table, not Nothing and not an exception.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    ' AddWithValue infers the SQL type from the Guid value, which maps to
                    ' uniqueidentifier for the comparison with [ID].
                    scCommand.Parameters.AddWithValue("@ID", guidID)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataTable = New clsDtStocktakeDetails
                        ' The typed table is filled in place and returned through the function
                        ' name once the Using blocks close.
                        sdaAdapter.Fill(CType(GetDataTable, DataTable))
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows from the DataSource based on a unique primary key 
    '''   value as a DataTable with the ability to sort
    ''' </summary>
    ''' <param name="guidID">Value to match: [ID]</param>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDtStocktakeDetails
        ' This does the same ID lookup as GetDataTable, with strOrderBy placed after the WHERE
        ' clause because SQL requires ORDER BY to follow WHERE. The sort text goes into the SQL as
        ' written, so it must name columns the server can resolve.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " WHERE [ID] = @ID" & _
                " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    ' @ID is the only parameter here, and it is created inside the method, so
                    ' callers pass a plain Guid rather than SqlParameter objects.
                    scCommand.Parameters.AddWithValue("@ID", guidID)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataTableSort = New clsDtStocktakeDetails
                        sdaAdapter.Fill(CType(GetDataTableSort, DataTable))
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns all rows from the DataSource as a DataSet
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSet() As clsDsStocktakeDetails
        ' There is no WHERE clause and no parameters, so the whole table is read into a new typed
        ' DataSet, and the row count is limited only by the size of the table.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsStocktakeDetails
                        ' The table name argument sends the rows into the dataset's
                        ' "StocktakeDetails" table. Fill creates a table of that name when the
                        ' dataset lacks one, so this name must match the typed dataset's table for
                        ' the rows to land in its typed columns.
                        sdaAdapter.Fill(GetDataSet, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns all rows from the DataSource as a DataSet with the ability to sort
    ''' </summary>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsStocktakeDetails
        ' This reads the whole table like GetDataSet(), but sorted. For example, strOrderBy
        ' "ItemNumber ASC, DateCreated DESC" appends exactly that text after ORDER BY.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsStocktakeDetails
                        ' The rows are added in the server's sort order, so the table's row order
                        ' follows strOrderBy.
                        sdaAdapter.Fill(GetDataSetSort, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows meeting the whereclause condition from the DataSource as a DataSet
    ''' </summary>
    ''' <param name="aspParams">SQL parameters containing data for the WHERE clause.</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' This is the equality-only counterpart of the Like methods. Every parameter, string or
        ' not, is compared with '=', so '%' or '_' in a string value is matched literally.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" &
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" &
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' For example, "@StocktakeID" with a Guid value and "@IsUploaded" with True give
                ' "WHERE [StocktakeID] = @StocktakeID AND [IsUploaded] = @IsUploaded", so a row
                ' must satisfy both.
                listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next

            ' With no parameters, this returns the same result as the parameterless GetDataSet().
            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    ' Each placeholder in the WHERE clause finds its value, because the
                    ' placeholder text and the bound parameter both come from the same
                    ' ParameterName.
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetDataSet, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows meeting the whereclause condition from the DataSource as a DataSet
    ''' </summary>
    ''' <param name="aspParams">SQL parameters containing data for the WHERE clause.</param>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' This combines the equality filter of GetDataSet(ParamArray) with a sort. strOrderBy
        ' comes first in the signature because a ParamArray must be the last parameter.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" &
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" &
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next

            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            ' The sort text is added only after the WHERE clause is complete, keeping the clause
            ' order SQL demands.
            stSql = stSql & " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetDataSetSort, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows meeting the whereclause LIKE condition from the DataSource as a DataSet
    ''' </summary>
    ''' <param name="aspParams">SQL parameters containing data for the WHERE clause.</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' This builds the same WHERE clause as GetDataTableLikeSort but returns a typed DataSet
        ' and applies no sort.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" &
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" &
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' TypeOf checks the runtime value, not the parameter's SqlDbType, so a parameter
                ' holding a String uses LIKE even if its declared type was set to something else.
                If TypeOf spParam.Value Is String Then
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetLike = New clsDsStocktakeDetails
                        ' The rows go into the dataset's "StocktakeDetails" table, as in the other
                        ' DataSet methods.
                        sdaAdapter.Fill(GetDataSetLike, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows meeting the whereclause LIKE condition from the DataSource as a DataSet
    '''   with the ability to sort
    ''' </summary>
    ''' <param name="aspParams">SQL parameters containing data for the WHERE clause.</param>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' This is the DataSet form of GetDataTableLikeSort: the same LIKE-or-equality filter,
        ' followed by the caller's sort.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" &
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' For example, "@ItemName" = "Wash%" together with "@Qty" = 5 gives "[ItemName]
                ' LIKE @ItemName AND [Qty] = @Qty".
                If TypeOf spParam.Value Is String Then
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            ' With no parameters, this gives the whole table sorted, because the ORDER BY is
            ' appended whether or not a WHERE clause was added.
            stSql = stSql & " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetLikeSort = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetDataSetLikeSort, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows from the DataSource based on a unique primary key 
    '''   value as a DataSet
    ''' </summary>
    ''' <param name="guidID">Value to match: [ID]</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSet(ByVal guidID As Guid) As clsDsStocktakeDetails
        ' This runs the same ID query as GetDataTable but returns the DataSet wrapper. A missing
        ' ID leaves the dataset's table with zero rows.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddWithValue("@ID", guidID)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetDataSet, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns rows from the DataSource based on a unique primary key 
    '''   value as a DataSet with the ability to sort
    ''' </summary>
    ''' <param name="guidID">Value to match: [ID]</param>
    ''' <param name="strOrderBy">Order by clause without the words "ORDER BY"</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>Example(s) using sort string:   "Employee ASC, Department DESC"   "Name DESC"   "Make ASC"</remarks>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDsStocktakeDetails
        ' This is the DataSet form of GetDataTableSort. @ID is bound by the method, and strOrderBy
        ' follows the WHERE clause as raw text.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " WHERE [ID] = @ID" & _
                " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddWithValue("@ID", guidID)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetDataSetSort, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns a record based on a unique primary key (ID) Value
    ''' </summary>
    ''' <param name="guidID">Value to match: [ID]</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetRecord(ByVal guidID As Guid) As clsDsStocktakeDetails
        ' This runs the same query and gives the same result as GetDataSet(Guid). When the ID is
        ' not found, the dataset still comes back, holding zero rows, so callers check the row
        ' count rather than testing for Nothing.
        Try
            Dim stSql As String

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]" & _
                " WHERE [ID] = @ID"

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                   scCommand.Parameters.AddWithValue("@ID", guidID)

                   Using sdaAdapter As New SqlDataAdapter(scCommand)
                       GetRecord = New clsDsStocktakeDetails
                       sdaAdapter.Fill(GetRecord, "StocktakeDetails")
                   End Using
                End Using

               scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns a record based on the WHERE clause
    ''' </summary>
    ''' <param name="aspParams">SQL parameters to be used for Parameterized Query</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' Nothing limits the result to one row: every row satisfying all the equalities is loaded,
        ' so a caller expecting a single record should check the count.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' The condition is always equality here, so a string value must match the column
                ' exactly.
                listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next

            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetRecord = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetRecord, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns a record based on the WHERE clause, with the LIKE operator
    ''' </summary>
    ''' <param name="aspParams">SQL parameters to be used for Parameterized Query</param>
    ''' <returns>DataSet</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails
        ' This filters like GetDataSetLike, with strings under LIKE and other values under '='. A
        ' pattern such as "%" can therefore match many rows, and all of them are returned.
        Try
            Dim stSql As String
            Dim spParam As SqlParameter
            Dim listWhere As New List(Of String)

            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]"

            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                If TypeOf spParam.Value Is String Then
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                   listWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If listWhere.Count > 0 Then
                stSql = stSql & " WHERE " & Join(listWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()

                Using scCommand As New SqlCommand(stSql, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        GetRecordLike = New clsDsStocktakeDetails
                        sdaAdapter.Fill(GetRecordLike, "StocktakeDetails")
                    End Using
                End Using

                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function


    ''' ------------------------------------------------------------------------
    ''' <summary>
    '''   Returns a single row from the table
    ''' </summary>
    ''' <param name="scConnection">
    '''   SqlConnection to use for the query.
    '''   NOTE: The sql connection is managed outside this function.
    ''' </param>
    ''' <returns>DataRow</returns>
    ''' -----------------------------------------------------------------------
    Friend Shared Function GetDataRow( _
            ByVal scConnection As SqlConnection) As clsDrStocktakeDetails
        ' The result starts as Nothing, so an empty table makes the function return Nothing rather
        ' than a row.
        GetDataRow = Nothing

        Try
            Dim stSql As String

            ' There is no WHERE or ORDER BY, so the query reads the whole table, and which row
            ' comes back first is left to the server.
            stSql = "" & _
                "SELECT " &
                "[ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated]" & _
                ", [DateUploaded]" & _
                " FROM [StocktakeDetails]"

            ' The command uses the caller's connection without opening or closing it.
            ' SqlDataAdapter.Fill opens a closed connection just for the fill and leaves an open
            ' one open, so the caller controls its lifetime either way.
            Using scCommand As New SqlCommand(stSql, scConnection)

                Using sdaAdapter As New SqlDataAdapter(scCommand)

                    ' The whole result is loaded into a temporary typed table even though only its
                    ' first row is handed back.
                    Using dtTables As New clsDtStocktakeDetails
                        sdaAdapter.Fill(CType(dtTables, DataTable))

                        If dtTables.Rows.Count > 0 Then
                            ' The cast depends on this table producing clsDrStocktakeDetails rows.
                            ' An InvalidCastException here would be caught below and wrapped like
                            ' any other error.
                            GetDataRow = CType(dtTables.Rows(0), clsDrStocktakeDetails)
                        End If
                    End Using

                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Errors are wrapped the same way as in the other methods, with the original kept as
            ' the inner exception.
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data" & _
                    " from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Function

#End Region

End Class
