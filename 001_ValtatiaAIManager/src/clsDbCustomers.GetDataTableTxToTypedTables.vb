Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbCustomers

    ' Columns of the [Customers] table that may be used to sort the results
    Private Shared ReadOnly s_astrSortColumns() As String = {"ID", "CustomerNumber", "CompanyName", "FirstName", "LastName", _
                                                             "IsIndividual", "Address", "Suburb", "State", "PostCode", "Country"}

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetOrderByClause()
    ' PURPOSE:          This method rebuilds a sort expression from known column names
    '                   and optional ASC/DESC directions
    ' PARAMETERS:       String - Sort expression
    ' RETURNS:          String - Sort expression for the ORDER BY clause
    '-------------------------------------------------------------------------------------
    Private Shared Function GetOrderByClause(ByVal strOrderBy As String) As String
        Dim astrTerms As New List(Of String)
        ' Each comma-separated term becomes one ORDER BY item. The result is built only from
        ' entries of s_astrSortColumns and the keywords ASC or DESC, so no text from strOrderBy is
        ' copied into the SQL. For example " customernumber desc ,[LastName]" gives
        ' "[CustomerNumber] DESC, [LastName]".
        For Each strItem As String In strOrderBy.Split(","c)
            ' Spaces and tabs both separate the column from the direction, and runs of them count
            ' as one, so "LastName" followed by a tab and "DESC" has two parts.
            Dim astrParts() As String = strItem.Trim().Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' A Nothing strOrderBy has already thrown NullReferenceException at the Split above.
            ' An empty string, an empty term between two commas or a trailing comma leaves a term
            ' with no parts and is rejected here. So is a term with more than two words.
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then
                Throw New ArgumentException("Invalid sort expression: " & strOrderBy)
            End If

            Dim strColumn As String = astrParts(0)
            ' Surrounding brackets are optional, so "[State]" and "State" match the same entry.
            ' "[]" is only two characters and is kept as typed. A half-bracketed name like
            ' "[State" is also kept as typed. Both then fail the lookup below.
            If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                strColumn = strColumn.Substring(1, strColumn.Length - 2)
            End If
            ' Matching ignores case, but the column name written out is the list's own spelling.
            ' Only the eleven listed columns can be sorted on, so a new column in [Customers] must
            ' also be added to s_astrSortColumns before it can be used here.
            Dim intIndex As Integer = Array.FindIndex(s_astrSortColumns, _
                                                      Function(s) String.Equals(s, strColumn, StringComparison.OrdinalIgnoreCase))
            If intIndex < 0 Then
                Throw New ArgumentException("Invalid sort column: " & astrParts(0))
            End If

            ' The name is bracketed again whether or not the caller bracketed it.
            Dim strTerm As String = "[" & s_astrSortColumns(intIndex) & "]"
            If astrParts.Length = 2 Then
                If String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse _
                   String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
                    ' The direction is written upper-case. A term with no direction is left to SQL
                    ' Server's default ascending order.
                    strTerm &= " " & astrParts(1).ToUpperInvariant()
                Else
                    Throw New ArgumentException("Invalid sort direction: " & astrParts(1))
                End If
            End If
            astrTerms.Add(strTerm)
        Next
        ' Terms keep the caller's order, which sets the sort priority. Repeated columns are not
        ' removed.
        Return String.Join(", ", astrTerms)
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataTable()
    ' PURPOSE:          This method gets table from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   guidID - Record ID
    ' RETURNS:          clsDtCustomers - Data table
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
                                        ByVal stTransaction As SqlTransaction, _
                                        ByVal guidID As Guid) As clsDtCustomers

        ' stTransaction must be the connection's pending transaction if it has one, or Nothing if
        ' it has none. SqlCommand refuses to run otherwise.
        Try

            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                         " [Customers] WHERE [ID] = @ID"

            ' Create the command object and get the table schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddWithValue("@ID", guidID)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim dt As New clsDtCustomers
                    ' If scConnection is closed, Fill opens it and closes it again afterwards; an
                    ' open connection is left open. An unknown ID leaves the table empty, so the
                    ' result is never Nothing.
                    adGet.Fill(dt)

                    Return dt
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            ' The original exception is kept as InnerException, and its message is also copied
            ' into this text.
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try

    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataTableSort()
    ' PURPOSE:          This method gets table from database and sort.
    ' PARAMETERS:       String - Database table to sort by
    '                   SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   guidID - Record ID
    ' RETURNS:          clsDtCustomers - Data table
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
                                            ByVal scConnection As SqlConnection, _
                                            ByVal stTransaction As SqlTransaction, _
                                            ByVal guidID As Guid) As clsDtCustomers

        Try

            ' GetOrderByClause runs inside the Try. An invalid sort expression therefore reaches
            ' the caller as an ApplicationException, with the ArgumentException as its inner
            ' exception.
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                         " [Customers] WHERE [ID] = @ID" & _
                         " ORDER BY " & GetOrderByClause(strOrderBy)

            ' Create the command object and get the table schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddWithValue("@ID", guidID)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim dt As New clsDtCustomers
                    adGet.Fill(dt)

                    Return dt
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try

    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSet()
    ' PURPOSE:          This method gets data from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                      ByVal stTransaction As SqlTransaction) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                   " [Customers]"

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    ' Rows go into the data set's table named "Customers". If the data set has no
                    ' table of that name, Fill adds one.
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSetSort()
    ' PURPOSE:          This method gets data from database and sort.
    ' PARAMETERS:       String - Database table to sort by
    '                   SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
                                          ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                   " [Customers]" & _
                                   " ORDER BY " & GetOrderByClause(strOrderBy)

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSet()
    ' PURPOSE:          This method gets data from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameter - Parameters for query
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                      ByVal stTransaction As SqlTransaction, _
                                      ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        ' With no parameters there is no WHERE clause, and every customer is returned.
        Try
            ' Declarations
            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                   " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                ' Each parameter name doubles as the column name, so "@CompanyName" filters on
                ' [CompanyName]. A name without the leading '@' is rejected before any SQL is
                ' built.
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & _
                                                   sp.ParameterName)
                End If
                ' Trim removes '@' from both ends of the name. For example "@Suburb" gives
                ' "[Suburb] = @Suburb".
                aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                ' Every filter must match, because the clauses are joined with AND.
                strSQL &= " WHERE " & Join(aclsClauses.ToArray(), " AND ")
            End If

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSetSort()
    ' PURPOSE:          This method gets table from database and sort.
    ' PARAMETERS:       String - Database table to sort by
    '                   SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameter - Parameters for query
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
                                          ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction, _
                                          ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try

            ' Declarations

            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                  " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                End If
                aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(aclsClauses.ToArray(), " AND ")
            End If

            ' ORDER BY must follow WHERE, so it is appended only after the filter clauses.
            strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSetLike()
    ' PURPOSE:          This method gets table from database using the LIKE clause for strings
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameter - Parameters for query
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction, _
                                          ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try

            ' Declarations

            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                        " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                    ' Use the LIKE keyword for strings
                ElseIf TypeOf sp.Value Is String Then
                    ' Only values typed as String are compared with LIKE. The caller must supply
                    ' any % or _ wildcards; none are added here. A String with no wildcards
                    ' matches much like equality. Guid, Boolean, DBNull and all other value types
                    ' still use =.
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
                Else
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
                End If
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(aclsClauses.ToArray, " AND ")
            End If

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using
        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSetLikeSort()
    ' PURPOSE:          This method gets table from database using the LIKE clause for strings and Sort.
    ' PARAMETERS:       String - Database table to sort by
    '                   SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameter - Parameters for query
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
                                              ByVal scConnection As SqlConnection, _
                                              ByVal stTransaction As SqlTransaction, _
                                              ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        Try

            ' Declarations

            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                        " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                    ' Use the LIKE keyword for strings
                ElseIf TypeOf sp.Value Is String Then
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
                Else
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
                End If
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(aclsClauses.ToArray, " AND ")
            End If

            ' As in GetDataSetSort, the sort is appended after the LIKE and = filters, and an
            ' invalid expression is wrapped in ApplicationException.
            strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using
        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetDataSet()
    ' PURPOSE:          This method gets data from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   guidId - ID whose record you want to get
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                      ByVal stTransaction As SqlTransaction, _
                                      ByVal guidID As Guid) As clsDsCustomers
        Try
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                   " [Customers] WHERE [ID] = @ID"

            ' Create the command object and get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddWithValue("@ID", guidID)

                ' Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetRecord()
    ' PURPOSE:          This method gets table from database.
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   guidID - Record ID
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal guidID As Guid) As clsDsCustomers
        ' This is the same query as GetDataSet(Guid). An unknown ID adds no rows.
        Try
            ' Build the SELECT statement
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                   " [Customers] WHERE [ID] = @ID"
            ' Create the command object AND get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddWithValue("@ID", guidID)

                'Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try

    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetRecord()
    ' PURPOSE:          This method gets record from database corresponding to the parameters specified
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameters[] - Parameters filters
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        ' An empty parameter list returns every customer, not a single record.
        Try
            ' Declarations
            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                    " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException( _
                        "Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                End If
                aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(aclsClauses.ToArray, " AND ")
            End If

            ' Create the command object AND get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                'Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException( _
                "clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try

    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetRecordLike()
    ' PURPOSE:          This method gets record from database corresponding to the parameters specified and uses
    '                   the like keyword on strings.
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   params SqlParameters[] - Parameters filters
    ' RETURNS:          clsDsCustomers - Data set
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, _
                                         ByVal stTransaction As SqlTransaction, _
                                         ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers
        ' String parameters use LIKE and all others use =, as in GetDataSetLike.
        Try

            ' Declarations
            Dim aclsClauses As New List(Of String)
            Dim strSQL As String
            Dim sp As SqlParameter

            strSQL = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM" & _
                                    " [Customers]"

            ' Loop through the parameters and create where clauses
            For Each sp In aspParams
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                    ' Use the LIKE keyword for strings
                ElseIf TypeOf sp.Value Is String Then
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
                Else
                    aclsClauses.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
                End If
            Next

            ' Attach the WHERE statement
            If aclsClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(aclsClauses.ToArray, " AND ")
            End If

            ' Create the command object AND get the dataset schema
            Using cmGet As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmGet.Parameters.AddRange(aspParams)

                'Create the adapter and fill the table schema
                Using adGet As SqlDataAdapter = New SqlDataAdapter(cmGet)
                    Dim ds As New clsDsCustomers
                    adGet.Fill(ds, "Customers")

                    Return ds
                End Using
            End Using
        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.GetRecord: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' METHOD:           Delete()
    ' PURPOSE:          This method deletes data from database
    ' PARAMETER:        guidID - Record ID
    ' RETURNS:          Nothing
    '-------------------------------------------------------------------------------------
    Friend Shared Sub Delete(ByVal guidID As Guid)
        Try
            ' Deleting an ID that does not exist affects zero rows and raises no error. The
            ' affected row count is not returned.
            Dim strSQL As String = "DELETE FROM [Customers] WHERE [ID] = @ID"

            ' Create the connection object
            Using scConnection As SqlConnection = New SqlConnection(g_strConnectionString)
                ' This overload opens its own connection from g_strConnectionString and uses no
                ' transaction. The delete commits at once and cannot join a caller's transaction.
                scConnection.Open()

                ' Prepare the command object
                Using cmDesired As SqlCommand = New SqlCommand(strSQL, scConnection)
                    ' Add parameters to the command object
                    cmDesired.Parameters.AddWithValue("@ID", guidID)

                    ' Run the query
                    cmDesired.ExecuteNonQuery()
                End Using
                ' Make sure the connection is closed
                scConnection.Close()
            End Using
        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.Delete: Error deleting data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    ' METHOD:           Delete()
    ' PURPOSE:          This method deletes table from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   guidID - Record ID
    ' RETURNS:          Nothing
    '-------------------------------------------------------------------------------------
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                             ByVal guidID As Guid)
        Try
            ' scConnection must already be open, since ExecuteNonQuery does not open it. If the
            ' connection has a pending local transaction this call fails, because the command
            ' carries none; the overload taking stTransaction covers that case.
            Dim strSQL As String = "DELETE FROM [Customers] WHERE [ID] = @ID"

            ' Create the command object
            Using cmDelete As SqlCommand = New SqlCommand(strSQL, scConnection)
                ' Add parameters to the command object
                cmDelete.Parameters.AddWithValue("@ID", guidID)

                ' Run the query
                cmDelete.ExecuteNonQuery()
            End Using
        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.Delete: Error deleting data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    ' METHOD:           Delete()
    ' PURPOSE:          This method delete table from database
    ' PARAMETERS:       SqlConnection - Connection to the database
    '                   SqlTransaction - Transaction to manage the database
    '                   guidID - Record ID
    ' RETURNS:          Nothing
    '-------------------------------------------------------------------------------------
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                             ByVal stTransaction As SqlTransaction, _
                             ByVal guidID As Guid)
        Try
            ' Rolling back stTransaction restores the deleted row. The connection must be open and
            ' must own stTransaction.
            Dim strSQL As String = "DELETE FROM [Customers] WHERE [ID] = @ID"

            ' Create the command object
            Using cmDelete As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Add parameters to the command object
                cmDelete.Parameters.AddWithValue("@ID", guidID)

                ' Run the query
                cmDelete.ExecuteNonQuery()
            End Using

        Catch eX As Threading.ThreadAbortException
            ' Don't trap the ThreadAbortException which gets thrown by
            ' Response.End() (and similar methods like Server.Transfer)
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.Delete: Error deleting data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    ' METHOD:           GetCustomerList()
    ' PURPOSE:          This method gets company name and first/last name (depending on the customer type)
    '                   and ID, ordered by name, for all customers
    ' PARAMETERS:       Nothing
    ' RETURNS:          DataTable
    '-------------------------------------------------------------------------------------
    Friend Shared Function GetCustomerList() As DataTable

        Dim dt As DataTable

        ' [Name] is FirstName and LastName joined by one space when IsIndividual is 1; otherwise
        ' it is CompanyName, which includes a NULL IsIndividual. With SQL Server's default
        ' concatenation setting, a NULL FirstName or LastName makes the joined [Name] NULL.
        ' IsIndividual itself is not returned.
        Try
            ' Create SELECT statement
            Dim strSQL As String = "SELECT [ID], [CustomerNumber], CASE WHEN [IsIndividual]=1 THEN ([FirstName] + ' ' + [LastName]) ELSE [CompanyName] END AS [Name]"
            strSQL &= ", [CompanyName], [FirstName], [LastName], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"
            ' ORDER BY may refer to the [Name] alias from the select list. NULL names sort first
            ' in ascending order.
            strSQL &= " ORDER BY [Name]"

            ' Create the SQLConnection object
            Using scConnection As New SqlConnection(g_strConnectionString)

                'open the connection and create the SqlCommand object
                scConnection.Open()
                Using scCommand As SqlCommand = New SqlCommand(strSQL, scConnection)
                    ' Create the adapter and fill the DataTable
                    Using adGet As SqlDataAdapter = New SqlDataAdapter(scCommand)
                        ' This is a plain DataTable, because its columns ([Name] added,
                        ' [IsIndividual] left out) differ from clsDtCustomers.
                        dt = New DataTable("Customers")
                        adGet.Fill(dt)
                    End Using
                End Using

                'Make sure the connection is closed
                scConnection.Close()
            End Using
        Catch ex As Exception
            Throw New ApplicationException( _
               "clsDbCustomers.GetCustomerList: Error retrieving data from table ""Customers"": " & ex.Message, ex)
        End Try

        ' dt is set only when Fill succeeds. Any failure leaves through the Catch, so Nothing is
        ' never returned.
        Return dt

    End Function

    ''' <summary>
    ''' Removes every row of [Customers] in one statement, inside the caller's transaction. The
    ''' caller can roll the whole delete back, and the connection must already be open.
    ''' </summary>
    Friend Shared Sub DeleteAll(ByVal scConnection As SqlConnection, _
                                ByVal stTransaction As SqlTransaction)
        Try
            Dim strSQL As String = "DELETE FROM [Customers]"

            ' Create the command object
            Using cmDelete As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
                ' Run the query
                cmDelete.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw New ApplicationException("clsDbCustomers.DeleteAll: Error deleting data from table ""Customers"": " & ex.Message, ex)
        End Try
    End Sub

    Friend Partial Class clsDtCustomers
        Inherits TypedTableBase(Of clsDrCustomers)

#Region " Private data "

        Private m_dcID As DataColumn
        Private m_dcCustomerNumber As DataColumn
        Private m_dcCompanyName As DataColumn
        Private m_dcFirstName As DataColumn
        Private m_dcLastName As DataColumn
        Private m_dcIsIndividual As DataColumn
        Private m_dcAddress As DataColumn
        Private m_dcSuburb As DataColumn
        Private m_dcState As DataColumn
        Private m_dcPostCode As DataColumn
        Private m_dcCountry As DataColumn

#End Region

#Region " Constructors "

        ''' <summary>
        ''' TableName is set before InitClass runs. BeginInit and EndInit bracket the column setup.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "Customers"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Only table-level settings are taken from table; no columns or rows are copied. table
        ''' must belong to a DataSet, otherwise table.DataSet is Nothing and the comparisons below
        ''' throw.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are set only where table differs from its
            ' DataSet. Values it inherits are therefore not fixed on this table.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name text.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base deserialization restores the columns, so InitVars is called here instead of
            ' InitClass.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

#End Region

#Region " Public properties "

        Public ReadOnly Property IDColumn() As DataColumn
            Get
                Return Me.m_dcID
            End Get
        End Property

        Public ReadOnly Property CustomerNumberColumn() As DataColumn
            Get
                Return Me.m_dcCustomerNumber
            End Get
        End Property

        Public ReadOnly Property CompanyNameColumn() As DataColumn
            Get
                Return Me.m_dcCompanyName
            End Get
        End Property

        Public ReadOnly Property FirstNameColumn() As DataColumn
            Get
                Return Me.m_dcFirstName
            End Get
        End Property

        Public ReadOnly Property LastNameColumn() As DataColumn
            Get
                Return Me.m_dcLastName
            End Get
        End Property

        Public ReadOnly Property IsIndividualColumn() As DataColumn
            Get
                Return Me.m_dcIsIndividual
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As DataColumn
            Get
                Return Me.m_dcAddress
            End Get
        End Property

        Public ReadOnly Property SuburbColumn() As DataColumn
            Get
                Return Me.m_dcSuburb
            End Get
        End Property

        Public ReadOnly Property StateColumn() As DataColumn
            Get
                Return Me.m_dcState
            End Get
        End Property

        Public ReadOnly Property PostCodeColumn() As DataColumn
            Get
                Return Me.m_dcPostCode
            End Get
        End Property

        Public ReadOnly Property CountryColumn() As DataColumn
            Get
                Return Me.m_dcCountry
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                ' This is the same value as Rows.Count.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrCustomers
            Get
                ' index runs from 0 to Count - 1. A row that is not a clsDrCustomers throws
                ' InvalidCastException.
                Return CType(Me.Rows(index), clsDrCustomers)
            End Get
        End Property

#End Region

#Region " Public events "

        Public Event CustomersRowChanging As CustomersRowChangeEventHandler
        Public Event CustomersRowChanged As CustomersRowChangeEventHandler
        Public Event CustomersRowDeleting As CustomersRowChangeEventHandler
        Public Event CustomersRowDeleted As CustomersRowChangeEventHandler

#End Region

    End Class

End Class
