Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbOrders

#Region " Methods "

#Region " Update "

    Friend Shared Sub Update(ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlClient.SqlParameter)
        Dim strUpdate As String
        Dim lstParams As New List(Of String)
        Try
            ' Build the criteria for the update
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    ' Without the "@" the SET item would read "[Comment] = Comment", which sets
                    ' the column to itself instead of to the parameter value.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                lstParams.Add("[" & spParameter.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' Format the SQL statement 
            strUpdate = "UPDATE [Orders] SET " & String.Join(", ", lstParams.ToArray) & " WHERE [ID] = @ID"
            ' Open the database
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the Command object with the SQL statement and database connection
                Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)
                    ' Criteria
                    scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                    ' The key parameter is added first, so a caller parameter also named "@ID"
                    ' would be declared twice and the statement fails. A SqlParameter can belong
                    ' to only one command's collection, so each call needs its own parameter
                    ' objects.
                    scCommand.Parameters.AddRange(aspParams)
                    ' Execute the SQL statement
                    scCommand.ExecuteNonQuery()
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Rethrown unchanged so a thread abort keeps its own type instead of being wrapped in
            ' ApplicationException like every other error below.
            Throw
        Catch ex As Exception
            ' The ApplicationException from the name check above is caught here too and wrapped
            ' again, so its text follows this prefix. The original error is always kept as
            ' InnerException.
            Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of one order on a connection the caller opened and still owns; it is
    ''' neither opened nor closed here. Nothing for any argument writes NULL, it does not mean
    ''' "leave unchanged"; to change only some columns use a ParamArray overload. If the connection
    ''' has a pending local transaction, SqlClient refuses a command that is not given it, so use
    ''' the overload that takes the transaction.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid, ByVal guidCustomerID As Guid?, ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As Boolean?, ByVal dtDateCreated As Date?, ByVal dtDateUploaded As Date?)
        Dim strUpdate As String
        Try
            ' Format the SQL statement 
            strUpdate = "UPDATE [Orders] SET " & _
                          "[CustomerID] = @CustomerID, " & _
                          "[OrderNumber] = @OrderNumber, " & _
                          "[CustomerNumber] = @CustomerNumber, " & _
                          "[CustomerName] = @CustomerName, " & _
                          "[Reference] = @Reference, " & _
                          "[Comment] = @Comment, " & _
                          "[IsUploaded] = @IsUploaded, " & _
                          "[DateCreated] = @DateCreated, " & _
                          "[DateUploaded] = @DateUploaded " & _
                        "WHERE [ID] = @ID"
            ' Create the Command object with the SQL statement and database connection
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)
                ' Criteria
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                ' Fields
                If (guidCustomerID Is Nothing) Then
                    ' DBNull is needed because a parameter whose Value is Nothing is treated as
                    ' not supplied and the statement fails.
                    scCommand.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID
                End If
                If (strOrderNumber Is Nothing) Then
                    ' An empty string is stored as an empty string; only Nothing becomes NULL.
                    scCommand.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If (strCustomerNumber Is Nothing) Then
                    scCommand.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber
                End If
                If (strCustomerName Is Nothing) Then
                    scCommand.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName
                End If
                If (strReference Is Nothing) Then
                    scCommand.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference
                End If
                If (strComment Is Nothing) Then
                    scCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment
                End If
                If (blnIsUploaded Is Nothing) Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If
                If (dtDateCreated Is Nothing) Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' SQL Server datetime holds only years 1753 to 9999 and rounds to about 3 ms,
                    ' so Date.MinValue is rejected and a time read back can differ slightly from
                    ' the one written.
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If
                If (dtDateUploaded Is Nothing) Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If
                ' Execute the SQL statement
                scCommand.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
        End Try
    End Sub

    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlClient.SqlParameter)
        Dim strUpdate As String
        Dim lstParams As New List(Of String)
        Try
            ' Build the criteria for the update
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                lstParams.Add("[" & spParameter.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' Format the SQL statement 
            strUpdate = "UPDATE [Orders] SET " & String.Join(", ", lstParams.ToArray) & " WHERE [ID] = @ID"
            ' Create the Command object with the SQL statement and database connection
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection)
                ' Criteria
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                ' These parameter objects now belong to this command and cannot be added to
                ' another one.
                scCommand.Parameters.AddRange(aspParams)
                ' Execute the SQL statement
                scCommand.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same full overwrite as above, but the command joins the caller's transaction, so the change
    ''' is undone if that transaction rolls back. The transaction must belong to scConnection.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal guidID As Guid, ByVal guidCustomerID As Guid?, ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As Boolean?, ByVal dtDateCreated As Date?, ByVal dtDateUploaded As Date?)
        Dim strUpdate As String
        Try
            ' Format the SQL statement 
            strUpdate = "UPDATE [Orders] SET " & _
                          "[CustomerID] = @CustomerID, " & _
                          "[OrderNumber] = @OrderNumber, " & _
                          "[CustomerNumber] = @CustomerNumber, " & _
                          "[CustomerName] = @CustomerName, " & _
                          "[Reference] = @Reference, " & _
                          "[Comment] = @Comment, " & _
                          "[IsUploaded] = @IsUploaded, " & _
                          "[DateCreated] = @DateCreated, " & _
                          "[DateUploaded] = @DateUploaded " & _
                        "WHERE [ID] = @ID"
            ' Create the Command object with the SQL statement and database connection
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection, stTransaction)
                ' Criteria
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                ' Fields
                If (guidCustomerID Is Nothing) Then
                    scCommand.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID
                End If
                If (strOrderNumber Is Nothing) Then
                    scCommand.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber
                End If
                If (strCustomerNumber Is Nothing) Then
                    scCommand.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber
                End If
                If (strCustomerName Is Nothing) Then
                    scCommand.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName
                End If
                If (strReference Is Nothing) Then
                    scCommand.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference
                End If
                If (strComment Is Nothing) Then
                    scCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment
                End If
                If (blnIsUploaded Is Nothing) Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded
                End If
                If (dtDateCreated Is Nothing) Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated
                End If
                If (dtDateUploaded Is Nothing) Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded
                End If
                ' Execute the SQL statement
                scCommand.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
        End Try
    End Sub

    Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlClient.SqlParameter)
        Dim strUpdate As String
        Dim lstParams As New List(Of String)
        Try
            ' Build the criteria for the update
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                lstParams.Add("[" & spParameter.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' Format the SQL statement 
            strUpdate = "UPDATE [Orders] SET " & String.Join(", ", lstParams.ToArray) & " WHERE [ID] = @ID"
            ' Create the Command object with the SQL statement and database connection
            Using scCommand As New SqlClient.SqlCommand(strUpdate, scConnection, stTransaction)
                ' Criteria
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
                scCommand.Parameters.AddRange(aspParams)
                ' Execute the SQL statement
                scCommand.ExecuteNonQuery()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
        End Try
    End Sub

#End Region

#Region " GetDataRow "

    ''' <summary>
    ''' Returns the first row of the whole table, or Nothing when the table is empty. With no ORDER
    ''' BY, which row comes first is up to the server.
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrOrders
        Dim drReturn As clsDrOrders = Nothing
        Try
            Dim strSQL As String
            ' Format the SQL string
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' We'll get the results of the query in this data table
                        Using dt As New clsDtOrders
                            ' Fill the data table
                            daAdapter.Fill(dt)
                            ' Check if we got the record
                            If (dt.Rows.Count > 0) Then
                                ' Good, we got a record.
                                ' Get the fields returned
                                drReturn = dt.Rows(0)
                            Else
                                ' Didn't find anything. No big deal.
                            End If
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return drReturn
    End Function

    Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrOrders
        Dim drReturn As clsDrOrders = Nothing
        Dim lstParams As New List(Of String)
        Try
            Dim strSQL As String
            ' Format the SQL string with place holders for the parameters
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Add the WHERE clause for the parameters
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                ' Trim, unlike TrimStart in Update, also strips "@" characters from the end of the
                ' name.
                lstParams.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' A DBNull value compared with "=" matches no row under the default ANSI_NULLS
            ' setting, so these filters cannot find NULL columns.
            If (lstParams.Count > 0) Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Add the parameters
                    scCommand.Parameters.AddRange(aspParams)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' We'll get the results of the query in this data table
                        Using dt As New clsDtOrders
                            ' Fill the data table
                            daAdapter.Fill(dt)
                            ' Check if we got the record
                            If (dt.Rows.Count > 0) Then
                                ' Good, we got a record.
                                ' Get the fields returned
                                drReturn = dt.Rows(0)
                            Else
                                ' Didn't find anything. No big deal.
                            End If
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return drReturn
    End Function

    ''' <summary>
    ''' Like GetDataRow, but string values are matched with LIKE, so the caller supplies any
    ''' wildcards, for example "ORD%" for order numbers starting with ORD. All other values,
    ''' including DBNull, use "=". Only the first matching row is returned, Nothing when none match.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrOrders
        Dim drReturn As clsDrOrders = Nothing
        Dim lstParams As New List(Of String)
        Try
            Dim strSQL As String
            ' Format the SQL string with place holders for the parameters
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Add the WHERE clause for the parameters
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                ' The choice rests on the runtime type of Value, not on the parameter's SqlDbType,
                ' so any String value gets LIKE.
                If TypeOf (spParameter.Value) Is String Then
                    lstParams.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParameter.ParameterName)
                Else
                    lstParams.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
                End If
            Next
            If (lstParams.Count > 0) Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Add the parameters
                    scCommand.Parameters.AddRange(aspParams)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' We'll get the results of the query in this data table
                        Using dt As New clsDtOrders
                            ' Fill the data table
                            daAdapter.Fill(dt)
                            ' Check if we got the record
                            If (dt.Rows.Count > 0) Then
                                ' Good, we got a record.
                                ' Get the fields returned
                                drReturn = dt.Rows(0)
                            Else
                                ' Didn't find anything. No big deal.
                            End If
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return drReturn
    End Function

    ''' <summary>
    ''' Looks up a single order by its key; Nothing when no order has that ID. AddWithValue infers
    ''' UniqueIdentifier from the Guid.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal guidID As Guid) As clsDrOrders
        Dim drReturn As clsDrOrders = Nothing
        Try
            Dim strSQL As String
            ' Format the SQL string to retrieve the record
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] WHERE [ID] = @ID"
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Add the primary key
                    scCommand.Parameters.AddWithValue("@ID", guidID)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' We'll get the results of the query in this data table
                        Using dt As New clsDtOrders
                            ' Fill the data table
                            daAdapter.Fill(dt)
                            ' Check if we got the record
                            If (dt.Rows.Count > 0) Then
                                ' Good, we got a record.
                                ' Get the fields returned
                                drReturn = dt.Rows(0)
                            Else
                                ' Didn't find anything. No big deal.
                            End If
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return drReturn
    End Function
#End Region

#Region " GetDataTable "

    ''' <summary>
    ''' Loads every order into a new table. When there are no rows the table is empty, not Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtOrders
        Dim dtReturn As clsDtOrders
        Try
            Dim strSQL As String
            ' Format the SQL string to retrieve the record
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' Create a new data table to hold the results
                        dtReturn = New clsDtOrders
                        ' Fill the data table
                        daAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return dtReturn
    End Function

    ''' <summary>
    ''' The sort expression is spliced into the SQL text, not bound as a parameter, so CheckOrderBy
    ''' must run before it is concatenated. Column names in it are not checked against the table, so
    ''' an unknown column fails at the server.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtOrders
        Dim dtReturn As clsDtOrders
        Try
            Dim strSQL As String
            ' Make sure the sort expression holds only column names and sort directions
            CheckOrderBy(strOrderBy)
            ' Format the SQL string to retrieve the record
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders] ORDER BY " & strOrderBy
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' Create a new data table to hold the results
                        dtReturn = New clsDtOrders
                        ' Fill the data table
                        daAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return dtReturn
    End Function

    ''' <summary>
    ''' Returns all orders that match every parameter by "="; with no parameters every order comes
    ''' back. No match gives an empty table, not Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders
        Dim dtReturn As clsDtOrders
        Dim lstParams As New List(Of String)
        Try
            Dim strSQL As String
            ' Format the SQL string with place holders for the parameters
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Add the WHERE clause for the parameters
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                lstParams.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            If (lstParams.Count > 0) Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Add the parameters
                    scCommand.Parameters.AddRange(aspParams)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' Create a new data table to hold the results
                        dtReturn = New clsDtOrders
                        ' Fill the data table
                        daAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return dtReturn
    End Function

    ''' <summary>
    ''' Filters as GetDataTable does, then sorts. The sort check runs before the connection is
    ''' opened, so a rejected expression never reaches the server.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtOrders
        Dim dtReturn As clsDtOrders
        Dim lstParams As New List(Of String)
        Try
            Dim strSQL As String
            ' Format the SQL string with place holders for the parameters
            strSQL = "SELECT [ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded] FROM [Orders]"
            ' Add the WHERE clause for the parameters
            For Each spParameter As SqlClient.SqlParameter In aspParams
                ' Make sure the parameter name is correct
                If Not (spParameter.ParameterName.StartsWith("@")) Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                End If
                lstParams.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            If (lstParams.Count > 0) Then strSQL &= " WHERE " & Join(lstParams.ToArray, " AND ")
            ' Make sure the sort expression holds only column names and sort directions
            CheckOrderBy(strOrderBy)
            ' The ORDER BY clause must follow the WHERE clause, so it is appended after the filter
            ' has been built.
            strSQL &= " ORDER BY " & strOrderBy
            ' Open the database.
            Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
                scConnection.Open()
                ' Create the command object to retrieve the record
                Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
                    ' Add the parameters
                    scCommand.Parameters.AddRange(aspParams)
                    ' Create the Data Adapter to receive the results of the query.
                    Using daAdapter As New SqlClient.SqlDataAdapter(scCommand)
                        ' Create a new data table to hold the results
                        dtReturn = New clsDtOrders
                        ' Fill the data table
                        daAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
        End Try
        Return dtReturn
    End Function

#End Region

#End Region

End Class
