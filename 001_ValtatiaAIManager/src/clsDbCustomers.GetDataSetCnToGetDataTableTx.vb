' Reads rows of the Customers table into new customer dataset, typed table or typed row objects,
' through shared query methods that all select the same eleven columns. Each method builds a
' SELECT statement and runs it through a SqlDataAdapter. Some methods also add a WHERE clause
' built from caller-supplied SqlParameter objects, and some add an ORDER BY clause produced by
' BuildOrderBy. Filter column names are taken from each parameter's name with the at sign removed,
' so callers must name parameters after Customers columns. The Like variants compare string values
' with LIKE and all other values with equality. Every failure other than a thread abort is
' rewrapped as an ApplicationException that carries the original as its inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbCustomers

    ''' <summary>
    ''' Turns a caller-supplied sort specification into an ORDER BY list that can contain only
    ''' columns from the fixed list below, each rebuilt in bracketed form with an optional ASC or
    ''' DESC. Example: "lastname desc, [FirstName]" splits into "lastname desc" and " [FirstName]",
    ''' which give "[LastName] DESC" and "[FirstName]", joined as "[LastName] DESC, [FirstName]".
    ''' Any term it cannot match throws ArgumentException instead of being passed through to the
    ''' SQL.
    ''' </summary>
    Private Shared Function BuildOrderBy(ByVal strOrderBy As String) As String
        ' Allowed sort columns. The matched entry, not the caller's text, is what goes into the
        ' SQL, so the casing written here is the casing emitted.
        Dim astrColumns() As String = {"ID", "CustomerNumber", "CompanyName", "FirstName", "LastName", _
         "IsIndividual", "Address", "Suburb", "State", "PostCode", "Country"}
        ' Null, empty or all-whitespace input is rejected, so every caller that sorts always ends
        ' its query with a non-empty ORDER BY.
        If String.IsNullOrWhiteSpace(strOrderBy) Then Throw New ArgumentException("Sort order is empty.", "strOrderBy")
        Dim lstTerms As New List(Of String)
        ' Terms are separated by commas only; a trailing or doubled comma yields an empty term,
        ' which then fails the part count check below.
        For Each strTerm As String In strOrderBy.Split(","c)
            ' Splitting on spaces, tabs and line breaks with empty entries removed lets a term
            ' carry any amount of whitespace, e.g. "  State   asc " becomes {"State", "asc"}.
            Dim astrParts() As String = strTerm.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, _
             StringSplitOptions.RemoveEmptyEntries)
            ' A term must be a column alone or a column plus one direction word. "Suburb asc
            ' extra" has three parts and is rejected, and an empty term with zero parts is
            ' rejected as well.
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then Throw New ArgumentException("Invalid sort term: " & strTerm, "strOrderBy")
            Dim strColumn As String = astrParts(0)
            ' One pair of enclosing square brackets is removed so that "[PostCode]" matches the
            ' list; the length test leaves "[]" untouched, and that then fails the lookup.
            If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                strColumn = strColumn.Substring(1, strColumn.Length - 2)
            End If
            ' The lookup is ordinal and ignores case, so "postcode" and "POSTCODE" both resolve to
            ' index 9, "PostCode".
            Dim intIndex As Integer = Array.FindIndex(astrColumns, _
             Function(strName As String) String.Equals(strName, strColumn, StringComparison.OrdinalIgnoreCase))
            ' Unknown columns are rejected with the whole offending term in the message, e.g.
            ' "Name asc".
            If intIndex < 0 Then Throw New ArgumentException("Invalid sort column: " & strTerm, "strOrderBy")
            ' The term is rebuilt from the list entry, so the column text in the SQL never comes
            ' from the input.
            Dim strSortTerm As String = "[" & astrColumns(intIndex) & "]"
            If astrParts.Length = 2 Then
                ' Upper-casing turns "desc" or "Desc" into "DESC" before it is checked and
                ' emitted. A term without a direction keeps SQL's default ascending order.
                Dim strDirection As String = astrParts(1).ToUpperInvariant()
                If strDirection <> "ASC" AndAlso strDirection <> "DESC" Then
                    Throw New ArgumentException("Invalid sort direction: " & strTerm, "strOrderBy")
                End If
                strSortTerm &= " " & strDirection
            End If
            lstTerms.Add(strSortTerm)
        Next
        ' Terms keep the caller's order, and that order sets sort priority: the first term is the
        ' primary sort key.
        Return String.Join(", ", lstTerms)
    End Function

    ''' <summary>
    ''' Returns a new customer dataset holding the rows that match every supplied parameter, sorted
    ''' by strOrderBy. Each parameter adds one condition, joined to the others with AND. String
    ''' values use LIKE, so the caller can embed % or _ wildcards, and other values use =. With no
    ''' parameters the WHERE clause is omitted and every row is returned, sorted.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            ' Column names come from the parameter names: "@Suburb" becomes "[Suburb]", so each
            ' parameter must be named after a Customers column for the query to run.
            For Each SqlParameter As SqlParameter In aspParams
                ' The leading @ is required because the same name is reused verbatim as the
                ' placeholder in the SQL text.
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' The operator depends on the runtime type of Value: "Sm%" for @LastName gives
                ' "[LastName] LIKE @LastName", while a Guid or Boolean value gives an equality
                ' test.
                If TypeOf SqlParameter.Value Is String Then
                    ' Trim removes at signs from both ends of the name, not only the leading one.
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] LIKE " _
                     & SqlParameter.ParameterName)
                Else
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                     & SqlParameter.ParameterName)
                End If
            Next

            ' Conditions are joined with AND, so each added parameter narrows the result further.
            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            ' The sort clause must follow WHERE in SQL. An invalid sort specification throws here,
            ' before any database call, and the outer catch wraps that error.
            strSQL &= " ORDER BY " & BuildOrderBy(strOrderBy)

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)

                ' Parameters are attached only after the text is final. The names in the text and
                ' in the collection must match for the server to bind the values.
                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetDataSetLikeSort = New clsDsCustomers
                    ' Fill loads the rows into the table named "Customers" in the new set. The
                    ' adapter opens a closed connection for the call and closes it again, and it
                    ' leaves an already open connection open.
                    adpToExecute.Fill(GetDataSetLikeSort, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            ' Thread aborts are rethrown unchanged so they are not wrapped in the
            ' ApplicationException below.
            Throw
        Catch exError As Exception
            ' Wrapping keeps the original exception as InnerException; the message prefix names
            ' the table for the log reader.
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Loads the customer whose ID equals guidID into a new dataset. When no row matches, the
    ''' dataset's Customers table is simply empty and no error is raised.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
     ByVal guidID As Guid) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
                ' AddWithValue infers the parameter type from the Guid, so the value is sent as a
                ' uniqueidentifier.
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    GetDataSet = New clsDsCustomers
                    adpToExecute.Fill(GetDataSet, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same ID lookup as GetDataSet and appends an ORDER BY from BuildOrderBy. The sort is
    ''' validated even though the filter is by ID, so an invalid strOrderBy fails the call whatever
    ''' the data.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
     ByVal guidID As Guid) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] " & _
             "WHERE [ID] = @ID ORDER BY " & BuildOrderBy(strOrderBy)
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    GetDataSetSort = New clsDsCustomers
                    adpToExecute.Fill(GetDataSetSort, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function


    ''' <summary>
    ''' Returns a new dataset holding the customer with the given ID, built with the same query and
    ''' fill as GetDataSet. An unmatched ID leaves the Customers table empty rather than returning
    ''' Nothing.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
     ByVal guidID As Guid) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    GetRecord = New clsDsCustomers
                    adpToExecute.Fill(GetRecord, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' Example: a parameter named "@CustomerNumber" gives the condition
                ' "[CustomerNumber] = @CustomerNumber".
                sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                 & SqlParameter.ParameterName)
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)

                ' The parameters are bound by name to the placeholders written into the text
                ' above.
                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetRecord = New clsDsCustomers
                    adpToExecute.Fill(GetRecord, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' LIKE variant of GetRecord. String-valued parameters use LIKE and all others use =, and no
    ''' ORDER BY is added, so row order is whatever the server returns.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' Each parameter chooses its operator on its own, so one call can mix a LIKE on a
                ' name with an equality test on a Guid or Boolean column.
                If TypeOf SqlParameter.Value Is String Then
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] LIKE " _
                     & SqlParameter.ParameterName)
                Else
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                     & SqlParameter.ParameterName)
                End If
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetRecordLike = New clsDsCustomers
                    adpToExecute.Fill(GetRecordLike, "Customers")
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function


    ''' <summary>
    ''' Returns the first row of the whole Customers table as a typed row, or Nothing when the table
    ''' is empty. No ORDER BY is used, so the server decides which row comes first.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDrCustomers
        ' The result is preset to Nothing, so an empty result falls through without an Else
        ' branch.
        GetDataRow = Nothing
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            ' Passing the transaction ties the command to it; SqlCommand requires this when the
            ' connection has a pending local transaction.
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    ' The rows come from the typed table, and the DirectCast below relies on that
                    ' to treat them as clsDrCustomers.
                    Using dtToFill As New clsDtCustomers
                        adpToExecute.Fill(dtToFill)
                        ' Only row 0 is returned; any further rows are read and then discarded.
                        If dtToFill.Rows.Count > 0 Then GetDataRow = DirectCast(dtToFill.Rows(0), clsDrCustomers)
                    End Using
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
     ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) _
     As clsDrCustomers
        GetDataRow = Nothing
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' Example: "@IsIndividual" set to True gives "[IsIndividual] = @IsIndividual".
                sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                 & SqlParameter.ParameterName)
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    Using dtToFill As New clsDtCustomers
                        adpToExecute.Fill(dtToFill)
                        ' When several rows match, the first one in server order wins.
                        If dtToFill.Rows.Count > 0 Then GetDataRow = DirectCast(dtToFill.Rows(0), clsDrCustomers)
                    End Using
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, _
     ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) _
     As clsDrCustomers
        GetDataRowLike = Nothing
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' A string value selects LIKE and any other value type selects equality, decided
                ' per parameter.
                If TypeOf SqlParameter.Value Is String Then
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] LIKE " _
                     & SqlParameter.ParameterName)
                Else
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                     & SqlParameter.ParameterName)
                End If
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    Using dtToFill As New clsDtCustomers
                        adpToExecute.Fill(dtToFill)
                        ' Zero rows leaves the preset Nothing in place.
                        If dtToFill.Rows.Count > 0 Then GetDataRowLike = DirectCast(dtToFill.Rows(0), clsDrCustomers)
                    End Using
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function


    ''' <summary>
    ''' Looks up one customer by ID on the given connection and transaction, and returns it as a
    ''' typed row or Nothing.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
    ByVal stTransaction As SqlTransaction, _
    ByVal guidID As Guid) As clsDrCustomers

        GetDataRow = Nothing

        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] " & _
             "WHERE [ID] = @ID"
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' The Guid is bound as a typed parameter rather than written into the SQL text.
                cmdToExecute.Parameters.AddWithValue("@ID", guidID)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    Using dtToFill As New clsDtCustomers
                        adpToExecute.Fill(dtToFill)
                        ' Because the filter is by ID, the result is that customer's row when it
                        ' exists and Nothing otherwise.
                        If dtToFill.Rows.Count > 0 Then GetDataRow = DirectCast(dtToFill.Rows(0), clsDrCustomers)
                    End Using
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Returns every customer row, unfiltered and unsorted, in a new typed table, reading within
    ''' the supplied transaction.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    GetDataTable = New clsDtCustomers
                    ' Fill with a DataTable loads directly into this instance, with no dataset or
                    ' table mapping involved.
                    adpToExecute.Fill(GetDataTable)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Returns every customer row in a new typed table, ordered by the validated sort
    ''' specification.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
     ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) _
     As clsDtCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] " & _
             "ORDER BY " & BuildOrderBy(strOrderBy)
            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                Using adpToExecute As New SqlDataAdapter(cmdToExecute)
                    GetDataTableSort = New clsDtCustomers
                    adpToExecute.Fill(GetDataTableSort)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function


    Friend Shared Function GetDataTable( _
     ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
      ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' The operator is always =, even for string values.
                sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                 & SqlParameter.ParameterName)
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                ' The parameter objects passed in are the ones bound to the command; they are not
                ' copied.
                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetDataTable = New clsDtCustomers
                    adpToExecute.Fill(GetDataTable)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Equality filter with sorting. WHERE is appended before ORDER BY, because SQL accepts the
    ''' clauses only in that order.
    ''' </summary>
    Friend Shared Function GetDataTableSort( _
     ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
      ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                 & SqlParameter.ParameterName)
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            ' The sort is validated after the filter text is built, but still before any database
            ' call.
            strSQL &= " ORDER BY " & BuildOrderBy(strOrderBy)

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetDataTableSort = New clsDtCustomers
                    adpToExecute.Fill(GetDataTableSort)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    ''' <summary>
    ''' Returns a typed table of rows matching all parameters, with LIKE for string values and = for
    ''' others, and no sort.
    ''' </summary>
    Friend Shared Function GetDataTableLike( _
     ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
      ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' Example: @Suburb "North%" together with @IsIndividual False gives "[Suburb] LIKE
                ' @Suburb AND [IsIndividual] = @IsIndividual".
                If TypeOf SqlParameter.Value Is String Then
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] LIKE " _
                     & SqlParameter.ParameterName)
                Else
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                     & SqlParameter.ParameterName)
                End If
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetDataTableLike = New clsDtCustomers
                    adpToExecute.Fill(GetDataTableLike)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

    Friend Shared Function GetDataTableLikeSort( _
     ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
      ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers
        Try
            Dim sqParamList As New List(Of String)
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], " & _
             "[FirstName], [LastName], [IsIndividual], " & _
             "[Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            For Each SqlParameter As SqlParameter In aspParams
                If Not SqlParameter.ParameterName.StartsWith("@"c) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & SqlParameter.ParameterName)
                End If
                ' The same per-parameter choice applies: strings use LIKE, everything else uses
                ' equality.
                If TypeOf SqlParameter.Value Is String Then
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] LIKE " _
                     & SqlParameter.ParameterName)
                Else
                    sqParamList.Add("[" & SqlParameter.ParameterName.Trim("@"c) & "] = " _
                     & SqlParameter.ParameterName)
                End If
            Next

            If sqParamList.Count > 0 Then
                strSQL &= " WHERE " & Join(sqParamList.ToArray, " AND ")
            End If

            ' The ORDER BY comes from BuildOrderBy, so only whitelisted columns and ASC or DESC
            ' can appear after it.
            strSQL &= " ORDER BY " & BuildOrderBy(strOrderBy)

            Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)

                cmdToExecute.Parameters.AddRange(aspParams)

                Using adpToExecute As New SqlDataAdapter(cmdToExecute)

                    GetDataTableLikeSort = New clsDtCustomers
                    ' A query that matches nothing still returns an empty typed table rather than
                    ' Nothing.
                    adpToExecute.Fill(GetDataTableLikeSort)
                End Using
            End Using
        Catch exError As Threading.ThreadAbortException
            Throw
        Catch exError As Exception
            Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " _
             & exError.Message, exError)
        End Try
    End Function

End Class
