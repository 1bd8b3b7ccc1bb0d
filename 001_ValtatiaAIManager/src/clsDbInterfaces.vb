' Reads and writes the [Interfaces] table, whose columns are ID, Name and Description, through
' shared methods that build SQL text, bind SqlParameter values, and then either run a statement or
' fill nested typed containers. Each operation comes in up to three flavours. One opens and closes
' its own connection from g_strConnectionString, one runs on a connection the caller owns, and one
' also enlists the caller's SqlTransaction. Filtering overloads turn every parameter name into a
' column predicate joined with AND; the Like variants compare string values with LIKE, and the
' Sort variants append a caller-written ORDER BY after any WHERE. Every failure except a thread
' abort reaches the caller as an ApplicationException that names the method and keeps the original
' exception inside. Rows come back in clsDtInterfaces, whose rows are clsDrInterfaces with typed
' accessors, explicit NULL helpers and typed change events.
Imports Valtatia.AI.Manager.clsDbInterfaces
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

''' <summary>
''' Acts only as a container for shared data-access methods and for the nested table, row and
''' event-argument types; the code here never creates an instance of it. Friend keeps every member
''' inside this assembly, and NotInheritable stops subclasses from adding state to it.
''' </summary>
Friend NotInheritable Class clsDbInterfaces
    ''' <summary>
    ''' Inserts one row on a private connection that is opened here and disposed before returning.
    ''' The insert therefore commits on its own and cannot join a transaction the caller has open
    ''' elsewhere. For example, Insert(7, "Serial", Nothing) writes ID 7, Name 'Serial' and a NULL
    ''' Description.
    ''' </summary>
    Friend Shared Sub Insert(ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            ' ID is listed explicitly, so its value always comes from intID and not from anything
            ' this statement generates. All three values travel as parameters and are never
            ' spliced into the text.
            sSQL = "INSERT INTO [Interfaces] ([ID], [Name], [Description]) VALUES (@ID, @Name, @Description)"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    ' SqlClient treats a SqlParameter whose Value is Nothing as not supplied, and
                    ' the command then fails. A missing value must therefore be sent as
                    ' DBNull.Value to store SQL NULL.
                    If intID Is Nothing Then
                        sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' When intID has a value, assigning the Nullable boxes the plain Integer,
                        ' which matches the declared SqlDbType.Int.
                        sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                    End If
                    If strName Is Nothing Then
                        sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' No size is given for NVarChar, so SqlClient infers it from the string's
                        ' length when the command runs.
                        sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                    End If
                    If strDescription Is Nothing Then
                        sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    End If
                    ' The affected-row count that ExecuteNonQuery returns is ignored. A duplicate
                    ' key or any other rejection by the server surfaces as a SqlException and is
                    ' wrapped by the Catch below.
                    sqlCmd.ExecuteNonQuery()
                End Using
                ' Closes the connection before End Using disposes it. The Using alone still
                ' releases the connection if anything above throws, because disposal runs on every
                ' exit path.
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' A ThreadAbortException is passed on untouched, so an abort is not disguised as an
            ' ordinary data error by the wrapping in the next Catch.
            Throw
        Catch ex As Exception
            ' Any other failure is rethrown as an ApplicationException whose message names the
            ' method and the table. Its InnerException keeps the original, so callers can still
            ' reach SqlException details such as the error number.
            Throw New ApplicationException("clsDbInterfaces.Insert: Error inserting record to table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same insert, but on a connection the caller owns. It must already be open, because
    ''' ExecuteNonQuery does not open it, and it is left open for further work. If the caller has
    ''' begun a transaction on this connection, SqlClient rejects a command that does not carry it,
    ''' so the transaction overload is needed then.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection, _
            ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            sSQL = "INSERT INTO [Interfaces] ([ID], [Name], [Description]) VALUES (@ID, @Name, @Description)"
            ' Only the connection is assigned here, so the command's Transaction stays Nothing.
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                If intID Is Nothing Then
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                End If
                If strName Is Nothing Then
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                End If
                If strDescription Is Nothing Then
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                End If
                ' ExecuteNonQuery needs an open connection; on a closed scConnection SqlClient
                ' throws InvalidOperationException, which reaches the caller wrapped by the Catch
                ' below.
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Insert: Error inserting record to table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts as part of stTransaction, so the row becomes permanent only when the caller commits
    ''' and disappears on rollback. The transaction must have been begun on scConnection, because
    ''' SqlClient refuses a command whose transaction belongs to another connection.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            sSQL = "INSERT INTO [Interfaces] ([ID], [Name], [Description]) VALUES (@ID, @Name, @Description)"
            ' Passing the transaction to the constructor enlists the command. SqlClient requires
            ' this while a local transaction is pending on the connection.
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                If intID Is Nothing Then
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                End If
                If strName Is Nothing Then
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                End If
                If strDescription Is Nothing Then
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                End If
                ' Nothing here commits or rolls back stTransaction. After catching the wrapped
                ' exception, the caller decides what happens to the transaction.
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Insert: Error inserting record to table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes all three columns from the arguments on a private connection, using the same
    ''' Nothing-to-DBNull mapping as Insert. Every column is always in the SET list, so Nothing does
    ''' not mean keep the old value: Update(3, "Serial", Nothing) sets Description to NULL. To
    ''' change only chosen columns, use the ParamArray overload.
    ''' </summary>
    Friend Shared Sub Update(ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            ' ID is itself in the SET list, so the ID column receives intID just like Name and
            ' Description receive theirs.
            sSQL = "UPDATE [Interfaces] SET [ID] = @ID, [Name] = @Name, [Description] = @Description"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    ' Each placeholder in sSQL gets exactly one parameter of the same name. Adding
                    ' a column means extending both the statement text and this block of parameter
                    ' assignments.
                    If intID Is Nothing Then
                        sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                    End If
                    If strName Is Nothing Then
                        sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                    End If
                    If strDescription Is Nothing Then
                        sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    End If
                    sqlCmd.ExecuteNonQuery()
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    Friend Shared Sub Update(ByVal ParamArray aspParams As SqlParameter())
        Dim sSQL As String
        ' Collects one "[column] = @param" fragment per parameter, in the order the arguments were
        ' passed.
        Dim lstCommands As New List(Of String)
        Try
            For Each spParam As SqlParameter In aspParams
                ' This check throws inside the Try, so the generic Catch wraps it again. The
                ' caller sees an ApplicationException titled clsDbInterfaces.Update whose
                ' InnerException carries the missing-'@' message.
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' TrimStart removes only leading '@' characters, so "@Name" yields "[Name] =
                    ' @Name". The brackets let a column name contain spaces or reserved words.
                    lstCommands.Add("[" & spParam.ParameterName.TrimStart("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            ' String.Join puts ", " only between fragments, so a single parameter gives "SET [ID]
            ' = @ID" with no trailing comma.
            sSQL = "UPDATE [Interfaces] SET " & String.Join(", ", lstCommands.ToArray) & ""
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    ' The caller's own parameter objects are attached to the command. SqlClient
                    ' allows a parameter to belong to only one collection at a time, so passing
                    ' the same instances to a later call can fail; create fresh ones for each
                    ' call.
                    sqlCmd.Parameters.AddRange(aspParams)
                    sqlCmd.ExecuteNonQuery()
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Three-column update on the caller's open connection, which stays open afterwards. As in the
    ''' private-connection version, each Nothing argument becomes NULL in the database. The
    ''' connection must have no pending transaction, because this command is not enlisted in one.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
            ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            sSQL = "UPDATE [Interfaces] SET [ID] = @ID, [Name] = @Name, [Description] = @Description"
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                If intID Is Nothing Then
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                End If
                If strName Is Nothing Then
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                End If
                If strDescription Is Nothing Then
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                End If
                ' Like the insert overloads, this relies on scConnection already being open;
                ' neither this method nor ExecuteNonQuery opens it.
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter())
        Dim sSQL As String
        Dim lstCommands As New List(Of String)
        Try
            For Each spParam As SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' Every name is validated before any SQL runs, so one bad name aborts the
                    ' whole call without touching the database.
                    lstCommands.Add("[" & spParam.ParameterName.TrimStart("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            sSQL = "UPDATE [Interfaces] SET " & String.Join(", ", lstCommands.ToArray) & ""
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                ' The order of parameters in the collection does not matter to SQL Server, because
                ' placeholders bind by name.
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Three-column update enlisted in stTransaction. The new values become permanent only when the
    ''' caller commits, and a rollback restores the earlier ones. Nothing arguments still map to
    ''' NULL.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal intID As Integer?, _
            ByVal strName As String, _
            ByVal strDescription As String)
        Try
            Dim sSQL As String
            sSQL = "UPDATE [Interfaces] SET [ID] = @ID, [Name] = @Name, [Description] = @Description"
            ' The command joins stTransaction through its constructor, so the caller's commit or
            ' rollback decides the outcome of this update.
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                If intID Is Nothing Then
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = intID
                End If
                If strName Is Nothing Then
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                End If
                If strDescription Is Nothing Then
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlCmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                End If
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter())
        Dim sSQL As String
        Dim lstCommands As New List(Of String)
        Try
            For Each spParam As SqlParameter In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' The read methods below use Trim, but this SET builder uses TrimStart. For
                    ' ordinary names such as "@ID" both give "ID".
                    lstCommands.Add("[" & spParam.ParameterName.TrimStart("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            sSQL = "UPDATE [Interfaces] SET " & String.Join(", ", lstCommands.ToArray) & ""
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                ' The caller's parameter objects now belong to this command's collection, so later
                ' calls on the same transaction need fresh instances.
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Update: Error updating record in table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fetches every row into a short-lived typed table and returns its first row, or Nothing when
    ''' the table is empty. With no ORDER BY the server may return rows in any order, so this query
    ''' does not fix which row comes first. Callers that need a particular row should use a
    ''' filtering overload.
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        ' A fresh clsDtInterfaces already has the ID, Name and Description columns
                        ' from InitClass. Fill therefore matches result columns into them by name,
                        ' and each row is created as a clsDrInterfaces through NewRowFromBuilder.
                        Using dtInterfaces As New clsDtInterfaces()
                            sqlDA.Fill(dtInterfaces)
                            ' An empty result leaves drInterfaces at Nothing, and that is what the
                            ' caller receives. Test for Nothing before reading any property.
                            If dtInterfaces.Rows.Count > 0 Then
                                ' Rows(0) is typed as DataRow and converts implicitly. The
                                ' conversion succeeds because every row of this table is built as
                                ' a clsDrInterfaces.
                                drInterfaces = dtInterfaces.Rows(0)
                            End If
                        End Using
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRow(ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            ' Holds one predicate per parameter and stays empty when no parameters are passed.
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' Trim strips '@' from both ends of the name, so "@Name" becomes the bracketed
                    ' column [Name].
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            ' With zero parameters no WHERE is added, and the call behaves exactly like the
            ' parameterless GetDataRow.
            If lstFilters.Count > 0 Then
                ' Join is the Visual Basic Strings.Join, which puts " AND " only between
                ' predicates. A row is returned only if it meets every condition supplied.
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    ' The parameters are attached after the text is built. Their names are the
                    ' same strings used in the predicates, so each placeholder finds its value.
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        Using dtInterfaces As New clsDtInterfaces()
                            sqlDA.Fill(dtInterfaces)
                            If dtInterfaces.Rows.Count > 0 Then
                                drInterfaces = dtInterfaces.Rows(0)
                            End If
                        End Using
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' The choice follows the .NET type of Value at call time, not the parameter's
                    ' SqlDbType. A number passed as the string "3" is compared with LIKE, while
                    ' Nothing or DBNull.Value is not a String and falls through to '='.
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        Using dtInterfaces As New clsDtInterfaces()
                            sqlDA.Fill(dtInterfaces)
                            If dtInterfaces.Rows.Count > 0 Then
                                drInterfaces = dtInterfaces.Rows(0)
                            End If
                        End Using
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    ''' <summary>
    ''' Returns every row in a new typed table that the caller then owns. An empty source gives a
    ''' table with zero rows rather than Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        ' The table is created inside the Using blocks but is not in a Using
                        ' itself, so it survives the method. Only the adapter, the command and the
                        ' connection are disposed.
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        ' dtInterfaces is always assigned when control reaches this line, because every failure
        ' above leaves the method through a Throw.
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Returns all rows sorted by strOrderBy, which is appended to the SQL text as written rather
    ''' than bound as a parameter. It must be a valid ORDER BY list, such as "[Name] DESC, [ID]". An
    ''' empty string leaves the text ending in ORDER BY, and the server's rejection reaches the
    ''' caller as an ApplicationException.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTable(ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' Predicates follow the order of the parameters. That order changes only the
                    ' SQL text, not which rows match.
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            ' ORDER BY is appended only after the optional WHERE because SQL requires that clause
            ' order. Moving this line above the WHERE block would produce text the server rejects.
            sSQL &= " ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' The server interprets wildcards in the value. A literal % or _ in the search
                    ' text also acts as a wildcard unless the caller escapes it.
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            ' The ORDER BY is appended after the LIKE/equality WHERE, so the filtered rows are
            ' then sorted. The string is inserted exactly as written.
            sSQL &= " ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dtInterfaces = New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Returns all rows inside a new clsDsInterfaces, loaded into the set's table named
    ''' "Interfaces". The caller owns the returned set, and an empty source still yields a set
    ''' rather than Nothing.
    ''' </summary>
    Friend Shared Function GetDataSet() As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        ' Filling with the source table name "Interfaces" makes the adapter put
                        ' the rows into the set's table of that name. If the set has no such
                        ' table, the adapter creates a plain DataTable for them.
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Sorted whole-table read into a new clsDsInterfaces. strOrderBy goes into the text as
    ''' written; for example, "[Description]" sorts by Description.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSet(ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Returns every row, not just one. The query and the filled clsDsInterfaces are the same as in
    ''' the parameterless GetDataSet.
    ''' </summary>
    Friend Shared Function GetRecord() As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetRecord(ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.Parameters.AddRange(aspParams)
                    Using sqlDA As New SqlDataAdapter(sqlCmd)
                        dsInterfaces = New clsDsInterfaces()
                        sqlDA.Fill(dsInterfaces, "Interfaces")
                    End Using
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Single-row read on the caller's connection. SqlDataAdapter.Fill opens a closed connection
    ''' itself and closes it again afterwards, while an already-open connection stays open, so the
    ''' connection's state on return matches how it was passed in. Returns the first row, or
    ''' Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            ' There is no Open call here, unlike the write methods, because Fill handles a closed
            ' connection on its own.
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            ' The text is complete before the command is created, so the command runs exactly the
            ' filters built above.
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a new typed table over the caller's connection, leaving the connection
    ''' in the state it was passed in. The table belongs to the caller after return.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Sorted whole-table read over the caller's connection. Here strOrderBy comes before
    ''' scConnection, unlike the connection-first order of the unsorted overloads, so argument order
    ''' matters when calling.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    ' A String value that contains no wildcard still goes through LIKE, so "Eth0"
                    ' finds only names equal to Eth0.
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a new clsDsInterfaces over the caller's connection; the set's
    ''' "Interfaces" table receives the rows.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Sorted whole-table read into a data set over the caller's connection. As in every Sort
    ''' overload, strOrderBy is the first argument.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Filtered and sorted data-set read over the caller's connection. The WHERE comes from the
    ''' parameters and the ORDER BY from strOrderBy, in that order.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Sorted LIKE search into a data set over the caller's connection. With an empty parameter
    ''' list it becomes a plain sorted read of the whole table.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a data set over the caller's connection, the same as
    ''' GetDataSet(scConnection).
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Equality-filtered data-set read over the caller's connection, the same as the matching
    ''' GetDataSet overload.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' LIKE/equality search into a data set over the caller's connection, the same as the matching
    ''' GetDataSetLike overload.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Single-row read inside the caller's transaction, so it sees rows that the same transaction
    ''' has inserted or changed but not yet committed. Returns the first row, or Nothing when the
    ''' table is empty.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            ' The command is enlisted in stTransaction, which SqlClient demands for any command on
            ' a connection with a pending transaction, reads included.
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDrInterfaces
        Dim drInterfaces As clsDrInterfaces = Nothing
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    Using dtInterfaces As New clsDtInterfaces()
                        sqlDA.Fill(dtInterfaces)
                        If dtInterfaces.Rows.Count > 0 Then
                            drInterfaces = dtInterfaces.Rows(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataRow: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return drInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a typed table inside the caller's transaction; stTransaction must
    ''' belong to scConnection.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Sorted whole-table read inside the caller's transaction, taking its arguments in the order
    ''' sort, connection, transaction.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Filtered and sorted table read inside the caller's transaction. With no parameters it
    ''' returns the whole table in strOrderBy order.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDtInterfaces
        Dim dtInterfaces As clsDtInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dtInterfaces = New clsDtInterfaces()
                    sqlDA.Fill(dtInterfaces)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataTable: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dtInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a clsDsInterfaces inside the caller's transaction.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Sorted whole-table read into a data set inside the caller's transaction; strOrderBy is
    ''' inserted as written.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces] ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Filtered and sorted data-set read inside the caller's transaction. Parameters build the
    ''' WHERE and strOrderBy follows it.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' LIKE/equality data-set search inside the caller's transaction. String values use LIKE and
    ''' everything else uses '='.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
           ByVal stTransaction As SqlTransaction, _
           ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Sorted LIKE/equality data-set search inside the caller's transaction. With no parameters it
    ''' returns the whole table in strOrderBy order.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
            ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            sSQL &= " ORDER BY " & strOrderBy
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetDataSet: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Whole-table read into a data set inside the caller's transaction, the same as
    ''' GetDataSet(scConnection, stTransaction).
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Equality-filtered data-set read inside the caller's transaction, the same as the matching
    ''' GetDataSet overload.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' LIKE/equality data-set search inside the caller's transaction, the same as the matching
    ''' GetDataSetLike overload.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction, _
            ByVal ParamArray aspParams As SqlParameter()) As clsDsInterfaces
        Dim dsInterfaces As clsDsInterfaces
        Try
            Dim sSQL As String
            Dim spParam As SqlParameter
            Dim lstFilters As New List(Of String)
            sSQL = "SELECT [ID], [Name], [Description] FROM [Interfaces]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                Else
                    If TypeOf spParam.Value Is String Then
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                    Else
                        lstFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                    End If
                End If
            Next

            If lstFilters.Count > 0 Then
                sSQL &= " WHERE " & Join(lstFilters.ToArray, " AND ")
            End If
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.Parameters.AddRange(aspParams)
                Using sqlDA As New SqlDataAdapter(sqlCmd)
                    dsInterfaces = New clsDsInterfaces()
                    sqlDA.Fill(dsInterfaces, "Interfaces")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.GetRecord: Error retrieving data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
        Return dsInterfaces
    End Function

    ''' <summary>
    ''' Removes every row of the table on a private connection, committing at once. The statement
    ''' has no WHERE, and none of the Delete overloads takes a filter.
    ''' </summary>
    Friend Shared Sub Delete()
        Try
            Dim sSQL As String
            sSQL = "DELETE FROM [Interfaces]"
            Using scConn As New SqlConnection(g_strConnectionString)
                scConn.Open()
                Using sqlCmd As New SqlCommand(sSQL, scConn)
                    sqlCmd.ExecuteNonQuery()
                End Using
                scConn.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Delete: Error deleting data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes all rows on the caller's connection, which must be open and stays open. The command
    ''' is not enlisted in any transaction.
    ''' </summary>
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection)
        Try
            Dim sSQL As String
            sSQL = "DELETE FROM [Interfaces]"
            ' Unlike Fill, ExecuteNonQuery does not open a closed connection, so a closed
            ' scConnection fails here.
            Using sqlCmd As New SqlCommand(sSQL, scConnection)
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Delete: Error deleting data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes all rows as part of stTransaction, so a rollback by the caller restores them.
    ''' </summary>
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
            ByVal stTransaction As SqlTransaction)
        Try
            Dim sSQL As String
            sSQL = "DELETE FROM [Interfaces]"
            ' The transaction is bound at construction, so the deletion is committed only together
            ' with the caller's other work.
            Using sqlCmd As New SqlCommand(sSQL, scConnection, stTransaction)
                sqlCmd.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbInterfaces.Delete: Error deleting data from table ""Interfaces"": " & _
                                    ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Typed DataTable for Interfaces rows. It defines the three columns, caches references to
    ''' them, makes every new row a clsDrInterfaces, and re-raises row events with that row type.
    ''' The data-access methods create it empty and let SqlDataAdapter.Fill populate it.
    ''' </summary>
    Friend Class clsDtInterfaces
        Inherits TypedTableBase(Of clsDrInterfaces)

        ''' <summary>
        ''' These column references let row accessors avoid name lookups. InitClass sets them when
        ''' the table is built, and InitVars sets them when the columns already exist, as after
        ''' cloning or deserialization.
        ''' </summary>
        Private m_dcID As DataColumn
        Private m_dcName As DataColumn
        Private m_dcDescription As DataColumn

        ''' <summary>
        ''' Typed counterparts of the DataTable row events; each is raised in the On* overrides
        ''' below, right after the base event.
        ''' </summary>
        Public Event InterfacesRowChanging As InterfacesRowChangeEventHandler
        Public Event InterfacesRowChanged As InterfacesRowChangeEventHandler
        Public Event InterfacesRowDeleting As InterfacesRowChangeEventHandler
        Public Event InterfacesRowDeleted As InterfacesRowChangeEventHandler

        ''' <summary>
        ''' The handler signature shared by the four typed events; its argument carries the row
        ''' already cast to clsDrInterfaces.
        ''' </summary>
        Public Delegate Sub InterfacesRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtInterfacesRowChangeEventArgs)

        ''' <summary>
        ''' Builds an empty table named "Interfaces" with its columns in place, ready for Fill or
        ''' for manual rows.
        ''' </summary>
        Public Sub New()
            Me.TableName = "Interfaces"
            ' BeginInit and EndInit bracket the schema setup, so the column additions are applied
            ' as one initialization.
            Me.BeginInit()
            InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies naming and settings from a table that belongs to a DataSet. CaseSensitive, Locale
        ''' and Namespace are copied only when they differ from that DataSet's, so otherwise they
        ''' keep following the set. No columns are created here, and table.DataSet must not be
        ''' Nothing, or the comparisons throw.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            Me.TableName = table.TableName
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' The two locales are compared by their culture names through ToString.
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Deserialization constructor. The base rebuilds columns and rows from the serialized
        ''' data, and InitVars then re-binds the column fields by name; without that step the column
        ''' properties would return Nothing.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            InitVars()
        End Sub

        ''' <summary>
        ''' The three column properties expose the cached DataColumn objects, which clsDrInterfaces
        ''' uses to read and write cells.
        ''' </summary>
        Public ReadOnly Property IDColumn() As DataColumn
            Get
                Return m_dcID
            End Get
        End Property

        Public ReadOnly Property NameColumn() As DataColumn
            Get
                Return m_dcName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As DataColumn
            Get
                Return m_dcDescription
            End Get
        End Property

        ''' <summary>
        ''' The number of rows in the table. Rows marked Deleted are included, because
        ''' DataRowCollection keeps counting them until the changes are accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer that returns the row at a zero-based position as a clsDrInterfaces. An
        ''' index outside 0 to Count - 1 makes the Rows collection throw.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrInterfaces
            Get
                Return CType(Me.Rows(index), clsDrInterfaces)
            End Get
        End Property

        ''' <summary>
        ''' Adds a row created by NewInterfacesRow. DataRowCollection.Add rejects a row that already
        ''' belongs to a table.
        ''' </summary>
        Public Overloads Sub AddInterfacesRow(ByVal row As clsDrInterfaces)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one step, returning it for further edits. ID is a plain
        ''' Integer here, so this overload cannot store a NULL ID; call SetIDNull on the returned
        ''' row if that is needed.
        ''' </summary>
        Public Overloads Function AddInterfacesRow(ByVal ID As Integer, ByVal Name As String, ByVal Description As String) As clsDrInterfaces
            Dim rowInterfaces As clsDrInterfaces = CType(Me.NewRow(), clsDrInterfaces)
            ' The values must stay in the same order as the columns added by InitClass: ID, then
            ' Name, then Description.
            Dim columnValuesArray() As Object = New Object() {ID, Name, Description}
            rowInterfaces.ItemArray = columnValuesArray
            Me.Rows.Add(rowInterfaces)
            Return rowInterfaces
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new clsDtInterfaces. InitVars then points the
        ''' clone's column fields at the clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtInterfaces = CType(MyBase.Clone(), clsDtInterfaces)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets DataTable.Clone and Copy produce a clsDtInterfaces instead of a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtInterfaces()
        End Function

        ''' <summary>
        ''' Looks up the columns by name, so it works only after columns named ID, Name and
        ''' Description exist; a missing column leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_dcID = Me.Columns("ID")
            m_dcName = Me.Columns("Name")
            m_dcDescription = Me.Columns("Description")
        End Sub

        ''' <summary>
        ''' Defines the schema: ID as Integer, Name and Description as String, added in that order,
        ''' each mapped as an element for XML.
        ''' </summary>
        Private Sub InitClass()
            m_dcID = New DataColumn("ID", GetType(Integer), Nothing, MappingType.Element)
            ' Every column allows DBNull, so NULL values read from the database load without
            ' constraint errors.
            m_dcID.AllowDBNull = True
            Me.Columns.Add(m_dcID)
            m_dcName = New DataColumn("Name", GetType(String), Nothing, MappingType.Element)
            m_dcName.AllowDBNull = True
            Me.Columns.Add(m_dcName)
            m_dcDescription = New DataColumn("Description", GetType(String), Nothing, MappingType.Element)
            m_dcDescription.AllowDBNull = True
            Me.Columns.Add(m_dcDescription)
        End Sub

        ''' <summary>
        ''' Creates a detached clsDrInterfaces with this table's schema. It joins the table only
        ''' through AddInterfacesRow or Rows.Add.
        ''' </summary>
        Public Function NewInterfacesRow() As clsDrInterfaces
            Return CType(Me.NewRow(), clsDrInterfaces)
        End Function

        ''' <summary>
        ''' Every row this table creates, including those made by Fill and NewRow, goes through this
        ''' override. That is why the casts of its rows to clsDrInterfaces elsewhere succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New clsDrInterfaces(builder)
        End Function

        ''' <summary>
        ''' Tells the DataTable machinery which row class this table uses.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(clsDrInterfaces)
        End Function

        ''' <summary>
        ''' Each event override runs the base handler first, so plain RowChanged subscribers are
        ''' notified before InterfacesRowChanged subscribers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' e.Row is cast to clsDrInterfaces, which holds because NewRowFromBuilder creates
            ' every row of this table.
            RaiseEvent InterfacesRowChanged(Me, New clsDtInterfacesRowChangeEventArgs(CType(e.Row, clsDrInterfaces), e.Action))
        End Sub

        ''' <summary>
        ''' The changing event fires before the change is applied, so an exception from a handler
        ''' stops the change from taking effect.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent InterfacesRowChanging(Me, New clsDtInterfacesRowChangeEventArgs(CType(e.Row, clsDrInterfaces), e.Action))
        End Sub

        ''' <summary>
        ''' The typed deleted event reports the row after it has been marked Deleted, so its current
        ''' values can no longer be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent InterfacesRowDeleted(Me, New clsDtInterfacesRowChangeEventArgs(CType(e.Row, clsDrInterfaces), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent InterfacesRowDeleting(Me, New clsDtInterfacesRowChangeEventArgs(CType(e.Row, clsDrInterfaces), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row from the collection outright, whereas Delete on a row only marks it.
        ''' </summary>
        Public Sub RemoveInterfacesRow(ByVal row As clsDrInterfaces)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed row for the Interfaces table. Each column has a property that converts the cell, plus
    ''' IsXNull and SetXNull helpers, because the getters throw on NULL.
    ''' </summary>
    Friend Class clsDrInterfaces
        Inherits DataRow

        ''' <summary>
        ''' The owning table is captured at construction so the properties can reach its cached
        ''' column objects.
        ''' </summary>
        Private m_dtInterfaces As clsDtInterfaces

        ''' <summary>
        ''' Rows are created only by the table through a DataRowBuilder, so Me.Table is always a
        ''' clsDtInterfaces here.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_dtInterfaces = CType(Me.Table, clsDtInterfaces)
        End Sub

        ''' <summary>
        ''' Reading ID when the cell holds DBNull throws a StrongTypingException, so call IsIDNull
        ''' first. Writing stores the Integer in the cell.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Try
                    ' CInt of DBNull raises InvalidCastException, and the Catch turns that into a
                    ' StrongTypingException.
                    Return CInt(Me(m_dtInterfaces.IDColumn))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Writing through the row's indexer raises the table's change events, so the typed
                ' InterfacesRowChanging and InterfacesRowChanged handlers see this edit.
                Me(m_dtInterfaces.IDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True for a NULL ID, so a caller can test before reading and avoid the exception
        ''' from the ID getter.
        ''' </summary>
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(m_dtInterfaces.IDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the ID cell; Convert.DBNull is the same value as DBNull.Value.
        ''' </summary>
        Public Sub SetIDNull()
            Me(m_dtInterfaces.IDColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Name fails on NULL the same way ID does. CStr of DBNull raises InvalidCastException,
        ''' which is rewrapped as StrongTypingException, so check IsNameNull before reading.
        ''' </summary>
        Public Property Name() As String
            Get
                Try
                    Return CStr(Me(m_dtInterfaces.NameColumn))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Name' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The string is stored in the cell as given, through the same change-event path as
                ' the other setters.
                Me(m_dtInterfaces.NameColumn) = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(m_dtInterfaces.NameColumn)
        End Function

        Public Sub SetNameNull()
            Me(m_dtInterfaces.NameColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Description behaves like Name: reading NULL throws a StrongTypingException, so test
        ''' IsDescriptionNull first, or use SetDescriptionNull to clear the value.
        ''' </summary>
        Public Property Description() As String
            Get
                Try
                    Return CStr(Me(m_dtInterfaces.DescriptionColumn))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(m_dtInterfaces.DescriptionColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(m_dtInterfaces.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(m_dtInterfaces.DescriptionColumn) = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Carries the data for the typed row events: the row that changed and the DataRowAction
    ''' reported by the base event, both exposed through read-only properties.
    ''' </summary>
    Friend Class clsDtInterfacesRowChangeEventArgs
        Inherits EventArgs

        Private eventRow As clsDrInterfaces
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Captures the row and the action once; with no setters, handlers cannot replace either.
        ''' </summary>
        Public Sub New(ByVal row As clsDrInterfaces, ByVal action As DataRowAction)
            eventRow = row
            eventAction = action
        End Sub

        ''' <summary>
        ''' The row is already typed as clsDrInterfaces, so handlers can use its column properties
        ''' without casting.
        ''' </summary>
        Public ReadOnly Property Row() As clsDrInterfaces
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return eventAction
            End Get
        End Property
    End Class

End Class
