' Reads rows of the Customers table into typed ADO.NET containers: clsDtCustomers tables,
' clsDsCustomers data sets, or a single clsDrCustomers row. Every query selects the same eleven
' columns. The parameter-array methods turn each SqlParameter name into a column condition and
' join them with AND. The Sort methods append an ORDER BY clause that CheckOrderBy must accept
' first. Except for GetDataRow, each method opens its own connection from the shared
' g_strConnectionString, fills a new container and disposes the connection before returning, and
' failures other than thread aborts reach the caller as ApplicationException with the original
' kept as InnerException.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Partial Friend NotInheritable Class clsDbCustomers

#Region " Methods "

#Region " Select Queries "

#Region " GetDataTable "

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataTable object
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams As SqlParameter()) As clsDtCustomers
        ' The Try covers building the SQL as well as database access, so even the missing '@'
        ' error thrown below reaches the general handler and comes back wrapped inside a second
        ' ApplicationException.
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            ' Holds one condition per parameter. An empty ParamArray leaves it empty, so no WHERE
            ' clause is added and every row of the table is returned.
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                ' The column name is taken from the parameter name, so each parameter must be
                ' named exactly after a column, for example "@Suburb" for [Suburb].
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' Only values whose runtime type is String use LIKE, so any wildcards in them take
                ' effect: "@LastName" with value "Sm%" becomes "[LastName] LIKE @LastName" and
                ' matches both Smith and Smyth. Guid, Boolean and numeric values, and Nothing
                ' (TypeOf Nothing Is String is False), fall to the equality branch.
                If TypeOf spParam.Value Is String Then
                    ' Trim strips '@' from the ends of the name before it is bracketed as a
                    ' column. The placeholder after LIKE keeps its '@', so it binds to the value
                    ' added to the command below.
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            ' With "@State"="NSW" and "@IsIndividual"=True, the text becomes "... FROM [Customers]
            ' WHERE [State] LIKE @State AND [IsIndividual] = @IsIndividual".
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            ' The Using block disposes the connection on every exit path, including when Open or
            ' Fill throws.
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' The same SqlParameter objects that produced the conditions are bound here,
                    ' so every placeholder in the text has a matching value. AddRange rejects a
                    ' parameter already held by another command's collection with an
                    ' ArgumentException, which the handler below wraps.
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        ' The function name serves as the return variable. It is assigned only
                        ' after Open succeeds, and any later failure throws, so the caller gets
                        ' either a filled table or an exception.
                        GetDataTableLike = New clsDtCustomers
                        ' Fill matches result columns to the typed table's columns by name. Under
                        ' the adapter's default settings, a column the table lacks is added to it
                        ' rather than raising an error.
                        daAdapter.Fill(GetDataTableLike)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            ' A bare Throw re-raises a thread abort as ThreadAbortException, so the general
            ' handler below does not wrap it.
            Throw
        Catch ex As Exception
            ' Every other exception is wrapped with the original kept as InnerException. The
            ' message prefix names GetDataTable for this method as well, so the inner stack trace
            ' is what identifies the failing overload.
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#Region " GetDataTableSort "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataTable object
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDtCustomers
        ' Builds the same filter as GetDataTableLike and adds a validated ORDER BY. Failures from
        ' both the '@' check and the sort check pass through the wrapping handler.
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' Strings compare with LIKE and other values with =, so a Guid passed as "@ID"
                ' gives "[ID] = @ID".
                If TypeOf spParam.Value Is String Then
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            ' Validation runs before the connection opens, so a rejected sort string throws
            ' without a database round trip.
            CheckOrderBy(strOrderBy)
            ' ORDER BY follows the WHERE clause, as in "... WHERE [Suburb] LIKE @Suburb ORDER BY
            ' [LastName], [FirstName]". SQL Server cannot take column names in ORDER BY as
            ' parameters, so this text is checked and then concatenated.
            strSQL &= " ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataTableLikeSort = New clsDtCustomers
                        daAdapter.Fill(GetDataTableLikeSort)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataTable object
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal guidID As Guid) As clsDtCustomers
        ' Fetches the rows whose ID equals the given Guid. The value is bound as a parameter, so
        ' only the SQL text is fixed.
        Try
            Dim strSQL As String
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' AddWithValue infers the SQL type from the .NET Guid, so @ID is sent as a
                    ' uniqueidentifier.
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        ' If no row matches, Fill leaves the new table empty, and that empty table
                        ' is returned rather than Nothing.
                        GetDataTable = New clsDtCustomers
                        daAdapter.Fill(GetDataTable)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#Region " GetDataTableSort "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataTable object
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDtCustomers
        Try
            Dim strSQL As String
            ' Here the check comes before the SQL text is built, so a string that fails is never
            ' concatenated into it.
            CheckOrderBy(strOrderBy)
            ' The sort follows the ID filter, for example "WHERE [ID] = @ID ORDER BY
            ' [CustomerNumber] DESC".
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
             "WHERE [ID] = @ID " & _
             "ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataTableSort = New clsDtCustomers
                        daAdapter.Fill(GetDataTableSort)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Shares its message prefix with the other GetDataTable overloads, so InnerException
            ' and its stack trace show the actual cause and location.
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

#End Region

#Region " GetDataSet "

#Region " GetDataSet "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSet() As clsDsCustomers
        ' No filter is applied, so one query reads the whole table and the result grows with it.
        Try
            Dim strSQL As String
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsCustomers
                        ' Naming "Customers" sends the rows into the data set table of that name.
                        ' If clsDsCustomers had no such table, Fill would create one.
                        daAdapter.Fill(GetDataSet, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

#Region " GetDataSetSort "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsCustomers
        Try
            Dim strSQL As String
            ' Checked before the SQL is built. "[CompanyName] ASC" passes, while "LEN([Address])"
            ' is rejected because of its parentheses.
            CheckOrderBy(strOrderBy)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
         "ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsCustomers
                        ' Rows arrive in the validated sort order and are appended to the
                        ' "Customers" table in that order.
                        daAdapter.Fill(GetDataSetSort, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            ' Unlike the Like variants, every parameter here becomes an equality test whatever its
            ' value type, so a string such as "Sm%" must match a stored value literally.
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' For example, "@CustomerNumber" gives "[CustomerNumber] = @CustomerNumber", and
                ' two parameters are joined as "... = @A AND [B] = @B".
                arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' Binds the caller's parameter objects to the placeholders built above. An
                    ' empty array binds nothing and matches the unfiltered query.
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsCustomers
                        daAdapter.Fill(GetDataSet, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#Region " GetDataSetSort "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        ' Combines the equality-only filter of GetDataSet with a validated sort. Both the '@'
        ' check and the sort check throw inside the Try and come back wrapped.
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            ' Runs after the WHERE text is built but still before the connection opens, so invalid
            ' sort text costs no database access.
            CheckOrderBy(strOrderBy)
            strSQL &= " ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsCustomers
                        daAdapter.Fill(GetDataSetSort, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        ' Mirrors GetDataTableLike but returns a data set. String values use LIKE and all other
        ' values use equality.
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' A string value without wildcards, such as "NSW", makes LIKE behave like a plain
                ' comparison, while "N%" matches every value starting with N.
                If TypeOf spParam.Value Is String Then
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetLike = New clsDsCustomers
                        ' Results go into the data set table named "Customers", as in the other
                        ' data set overloads.
                        daAdapter.Fill(GetDataSetLike, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#Region " GetDataSetLike "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        ' Same LIKE filter as GetDataSetLike, followed by a validated ORDER BY clause.
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' The string test is made on each value's runtime type, so a number passed as the
                ' text "42" is compared with LIKE rather than =.
                If TypeOf spParam.Value Is String Then
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            ' Sort validation comes after the WHERE text is built and before any connection work.
            ' The final statement ends with "ORDER BY " plus the accepted text.
            CheckOrderBy(strOrderBy)
            strSQL &= " ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetLikeSort = New clsDsCustomers
                        daAdapter.Fill(GetDataSetLikeSort, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal guidID As Guid) As clsDsCustomers
        ' Same query and binding as GetDataTable(Guid), but the result goes into the "Customers"
        ' table of a clsDsCustomers data set.
        Try
            Dim strSQL As String
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' The Guid is bound as a uniqueidentifier parameter, so the SQL text is the
                    ' same for every ID.
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSet = New clsDsCustomers
                        daAdapter.Fill(GetDataSet, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#Region " GetDataSetSort "
    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDsCustomers
        Try
            Dim strSQL As String
            ' Validation comes before the SQL is built, as in GetDataTableSort(Guid).
            CheckOrderBy(strOrderBy)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
             "WHERE [ID] = @ID " & _
             "ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsCustomers
                        ' Whatever the sort text, the rows loaded are only those matching @ID.
                        daAdapter.Fill(GetDataSetSort, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

#End Region

#Region " GetRecord "

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' GetRecord only returns ONE record
    ''' </summary>
    Friend Shared Function GetRecord(ByVal guidID As Guid) As clsDsCustomers
        ' Runs the same query as GetDataSet(Guid). Whether at most one record comes back depends
        ' on ID values being unique in the table, which this query does not itself enforce.
        Try
            Dim strSQL As String
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetRecord = New clsDsCustomers
                        ' An unmatched ID leaves the "Customers" table empty, and the data set is
                        ' still returned rather than Nothing.
                        daAdapter.Fill(GetRecord, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetRecord(ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' Every condition is an equality test. If the conditions together match several
                ' rows, all of them are loaded into the data set.
                arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetRecord = New clsDsCustomers
                        ' Fills the "Customers" table of the new data set with every row that
                        ' matches the conditions.
                        daAdapter.Fill(GetRecord, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Retrieves database records from table "Customers" and fills a strongly typed DataSet object
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsCustomers
        Try
            Dim strSQL As String
            Dim spParam As SqlParameter
            Dim arrConditions As New List(Of String)
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' String values use LIKE here, so a pattern such as "Sm%" can return many rows
                ' despite the method's name.
                If TypeOf spParam.Value Is String Then
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    arrConditions.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            If arrConditions.Count > 0 Then
                strSQL &= " WHERE " & Join(arrConditions.ToArray, " AND ")
            End If
            Using scConnection As New SqlConnection(g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using daAdapter As New SqlDataAdapter(scCommand)
                        GetRecordLike = New clsDsCustomers
                        ' Any number of matching rows, including none, is loaded into the
                        ' "Customers" table.
                        daAdapter.Fill(GetRecordLike, "Customers")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

#End Region

#Region " GetDataRow "
    ''' <summary>
    ''' Retrieves database record(s) from table "Customers" and fills a strongly typed DataRow object
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrCustomers
        ' Preset so that an empty result returns Nothing instead of leaving the return value
        ' unassigned.
        GetDataRow = Nothing
        Try
            Dim strSQL As String
            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] " & _
             "FROM [Customers]"
            ' Uses the caller's connection and does not dispose it. Fill opens the connection if
            ' it is closed and closes it again afterwards, while a connection that is already open
            ' stays open.
            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using daAdapter As New SqlDataAdapter(scCommand)
                    Using dtCustomers As New clsDtCustomers
                        ' There is no WHERE or ORDER BY, so the whole table is read and the server
                        ' decides which row comes first.
                        daAdapter.Fill(dtCustomers)
                        If dtCustomers.Rows.Count > 0 Then
                            ' The cast relies on the typed table producing clsDrCustomers rows.
                            ' Only the first row is returned.
                            GetDataRow = CType(dtCustomers.Rows(0), clsDrCustomers)
                        End If
                    End Using
                End Using
            End Using
        Catch threadEx As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function
#End Region

#End Region

#End Region

    ''' <summary>
    ''' Rejects sort clauses that contain anything but column names, brackets, commas and sort directions
    ''' </summary>
    Private Shared Sub CheckOrderBy(ByVal strOrderBy As String)
        ' Only a comma separated list of column names (plain, bracketed or dotted), each with an
        ' optional ASC or DESC, passes. So "[LastName]
        ' DESC, [FirstName]" is accepted, while quotes, semicolons, parentheses, dashes and other
        ' words are rejected. This is the only check on text that is concatenated after ORDER BY.
        ' A value of Nothing is not tested.
        Dim strName As String = "(?:\w+|\[[\w\s]*\])"
        ' strName matches a word such as LastName, or a bracketed name made of letters, digits,
        ' underscores or whitespace, such as [Post Code]. strItem chains names with dots, as in
        ' c.[LastName], and allows one trailing ASC or DESC.
        Dim strItem As String = strName & "(?:\s*\.\s*" & strName & ")*(?:\s*(?:ASC|DESC))?"
        ' The anchors require the whole string to be such a list: "LastName DESC, FirstName"
        ' passes, while "LastName DESC DESC" and "LEN(LastName)" fail. Because the outer group is
        ' optional, an empty or all-whitespace string also passes, and IgnoreCase lets "desc" or
        ' "Asc" through.
        If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^\s*(?:" & strItem & "(?:\s*,\s*" & strItem & ")*)?\s*$", RegexOptions.IgnoreCase) Then
            ' Each caller invokes this inside its own Try, so the rejection reaches the caller
            ' wrapped in that method's ApplicationException.
            Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
        End If
    End Sub

End Class
