' Builds and runs SELECT queries against the Orders table, and every query reads the same ten
' columns. Results come back as a clsDsOrders dataset, a clsDtOrders table or a single clsDrOrders
' row. Filters come either as one GUID bound to @ID, or as a list of SqlParameter objects whose
' names, minus the '@', become column names in an AND-joined WHERE clause. That clause uses = or,
' in the Like variants, LIKE for string values. The Sort variants append ORDER BY text that first
' passes through CheckOrderBy. Methods in the first region run on the bare connection, those in
' the second bind each command to the caller's transaction, and every query method wraps failures
' other than ThreadAbortException in an ApplicationException that keeps the original as
' InnerException.
Imports System.Data.SqlClient
Imports System.Threading

Partial Friend NotInheritable Class clsDbOrders

  ''' <summary>
  ''' Lets a sort expression through only if every character is a word character, square bracket,
  ''' dot, whitespace or comma. So "[DateCreated] DESC, [OrderNumber]" is returned unchanged, while
  ''' any text containing a quote, semicolon, parenthesis or hyphen throws. A Nothing argument is
  ''' returned as Nothing without a check. Callers invoke this inside their Try blocks, so the
  ''' exception thrown here reaches them wrapped in a second ApplicationException.
  ''' </summary>
  Private Shared Function CheckOrderBy(ByVal strOrderBy As String) As String
    If strOrderBy IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\[\]\.\s,]*$") Then
      Throw New ApplicationException("Invalid sort expression.")
    End If
    Return strOrderBy
  End Function

#Region " Select Methods (Non-Transaction) "

  ''' <summary>
  ''' Filters on any number of columns, matching string-valued parameters with LIKE and all others
  ''' with =, then sorts by strOrderBy. The rows land in the "Orders" table of a new clsDsOrders. An
  ''' empty parameter array selects the whole table.
  ''' </summary>
  Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      ' Each parameter name doubles as the column name. For example, "@CustomerName" holding
      ' "Smith%" yields "[CustomerName] LIKE @CustomerName", while "@IsUploaded" holding True
      ' yields "[IsUploaded] = @IsUploaded". Trim strips '@' from both ends of the name.
      For Each spParam In aspParams
        ' The leading '@' is required because the same name is written into the SQL as the
        ' placeholder. Without it, "[CustomerName] = CustomerName" would compare the column with
        ' itself instead of with the bound value.
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' The test is on the runtime type of Value, so a string is used as a LIKE pattern exactly
        ' as given: any % or _ it contains acts as a wildcard, and text without wildcards must
        ' match the whole column value. A Nothing or DBNull value falls to the = branch.
        If TypeOf spParam.Value Is String Then
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
        Else
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next
      ' Conditions are joined with AND, so a row must satisfy every parameter. With no parameters
      ' the list is empty and no WHERE is added.
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' The sort text must follow the WHERE clause in SQL. It is concatenated into the statement
      ' rather than bound as a parameter, which is why it goes through CheckOrderBy first.
      strSql &= " ORDER BY " & CheckOrderBy(strOrderBy)

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        ' The caller's own SqlParameter objects are attached, so their names must match the
        ' placeholders written into the WHERE text above, and their values are what gets compared.
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          ' Assigning to the function name sets the return value. Fill opens the connection if it
          ' is closed, restores its previous state afterwards, and puts the rows in a table named
          ' "Orders" inside the new dataset.
          GetDataSetLikeSort = New clsDsOrders()
          ado.Fill(GetDataSetLikeSort, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      ' Thread aborts are rethrown untouched so the general handler below does not wrap them.
      Throw
    Catch ex As Exception
      ' Any other failure is rethrown with a prefixed message and the original kept as
      ' InnerException, including a CheckOrderBy rejection or a parameter name without '@'.
      Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsOrders

    Dim strSql As String

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders] " _
       & "WHERE [ID] = @ID"

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        ' Add parameters
        cmd.Parameters.AddWithValue("@ID", guidID)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataSet = New clsDsOrders()
          ado.Fill(GetDataSet, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Runs the same single-ID query as GetDataSet with a checked ORDER BY appended. Because the
  ''' WHERE selects by ID, the sort only orders rows that share that ID.
  ''' </summary>
  Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsOrders

    Dim strSql As String

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders] " _
       & "WHERE [ID] = @ID " _
       & "ORDER BY " & CheckOrderBy(strOrderBy)

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        ' Add parameters
        cmd.Parameters.AddWithValue("@ID", guidID)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          ' The dataset is created only after the SQL text, including the sort check, has been
          ' built. A rejected sort expression therefore throws before any command runs.
          GetDataSetSort = New clsDsOrders()
          ado.Fill(GetDataSetSort, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Runs the same query as GetDataSet and returns the same dataset shape. Only the method name in
  ''' its error message differs.
  ''' </summary>
  Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDsOrders

    Dim strSql As String

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders] " _
       & "WHERE [ID] = @ID"

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        ' Add parameters
        cmd.Parameters.AddWithValue("@ID", guidID)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetRecord = New clsDsOrders()
          ado.Fill(GetRecord, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Exact-match counterpart of GetRecordLike: every parameter, string or not, becomes an =
  ''' condition, and no sort is applied.
  ''' </summary>
  Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' Example: "@OrderNumber" gives "[OrderNumber] = @OrderNumber". A string such as "A%" is
        ' compared literally here, not treated as a pattern.
        lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        ' The parameters are bound after the WHERE text is built, so each placeholder resolves to
        ' the parameter that produced it.
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetRecord = New clsDsOrders()
          ado.Fill(GetRecord, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Same filter as GetDataSetLikeSort, with strings matched by LIKE and others by =, but with no
  ''' ORDER BY, so row order is left to the server.
  ''' </summary>
  Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' Only values whose runtime type is String take the LIKE form. Numbers, GUIDs, dates and
        ' booleans are compared by equality.
        If TypeOf spParam.Value Is String Then
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
        Else
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection)
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          ' Even when nothing matches, a new, empty clsDsOrders is returned rather than Nothing.
          GetRecordLike = New clsDsOrders()
          ado.Fill(GetRecordLike, "Orders")
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

#End Region

#Region " Select Methods (Transaction) "

  ''' <summary>
  ''' Reads the whole Orders table inside the given transaction and returns only its first row, or
  ''' Nothing when the table is empty. With no ORDER BY, the query does not fix which row comes
  ''' first.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDrOrders

    Dim strSql As String

    ' Preset to Nothing so that an empty result has a defined return value when the row check
    ' below is skipped.
    GetDataRow = Nothing
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          ' The table is disposed when this block ends, but the row taken from it is still
          ' returned to the caller.
          Using dt As New clsDtOrders()
            ' A command bound to a transaction must use that transaction's connection, which must
            ' already be open. The adapter fills the clsDtOrders directly, without a dataset.
            ado.Fill(dt)
            ' Only Rows(0) is kept and further matches are dropped. CType converts it to
            ' clsDrOrders and throws InvalidCastException if the row is of another type.
            If dt.Rows.Count > 0 Then GetDataRow = CType(dt.Rows(0), clsDrOrders)
          End Using
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Applies an equality filter inside the transaction and returns the first matching row, or
  ''' Nothing when no row matches every parameter.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDrOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    GetDataRow = Nothing
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' Example: passing "@CustomerID" and "@IsUploaded" produces "[CustomerID] = @CustomerID
        ' AND [IsUploaded] = @IsUploaded".
        lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        ' The same parameter objects supply the values, so a name that differs from its
        ' placeholder makes the server report an undeclared variable, which then surfaces wrapped
        ' below.
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          Using dt As New clsDtOrders()
            ado.Fill(dt)
            If dt.Rows.Count > 0 Then GetDataRow = CType(dt.Rows(0), clsDrOrders)
          End Using
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Like the parameter overload of GetDataRow, except string values are LIKE patterns. A pattern
  ''' that matches several orders still yields only the first row returned.
  ''' </summary>
  Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDrOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    GetDataRowLike = Nothing
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' A string such as "%Ltd" on "@CustomerName" matches every name ending in Ltd, and of
        ' those only one row survives the first-row check below.
        If TypeOf spParam.Value Is String Then
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
        Else
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          Using dt As New clsDtOrders()
            ado.Fill(dt)
            ' When no row matches, the preset Nothing stands as the result.
            If dt.Rows.Count > 0 Then GetDataRowLike = CType(dt.Rows(0), clsDrOrders)
          End Using
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Fetches the order with the given ID inside the transaction and returns Nothing when no row has
  ''' that ID.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid) As clsDrOrders

    Dim strSql As String

    GetDataRow = Nothing
    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders] " _
       & "WHERE [ID] = @ID"

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        ' Add parameters
        cmd.Parameters.AddWithValue("@ID", guidID)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          Using dt As New clsDtOrders()
            ado.Fill(dt)
            ' A single-ID lookup normally yields at most one row, so taking Rows(0) here means
            ' taking the match itself.
            If dt.Rows.Count > 0 Then GetDataRow = CType(dt.Rows(0), clsDrOrders)
          End Using
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Returns every row of Orders, unfiltered and unsorted, as a new clsDtOrders read inside the
  ''' transaction. An empty table gives an empty clsDtOrders, not Nothing.
  ''' </summary>
  Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtOrders

    Dim strSql As String

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataTable = New clsDtOrders()
          ' The returned table is not disposed here, so the caller takes ownership of it.
          ado.Fill(GetDataTable)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Returns all rows ordered by the checked sort text. For example, "[DateCreated] DESC" lists the
  ''' newest orders first.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtOrders

    Dim strSql As String

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders] " _
       & "ORDER BY " & CheckOrderBy(strOrderBy)

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          ' The sort text has already passed CheckOrderBy by this point, since it was checked
          ' while the SQL string was built.
          GetDataTableSort = New clsDtOrders()
          ado.Fill(GetDataTableSort)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Returns all rows that equal every parameter, read inside the transaction, in whatever order
  ''' the server returns them.
  ''' </summary>
  Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDtOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' Equality is used even for strings, so any wildcard characters in a value are matched
        ' literally.
        lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataTable = New clsDtOrders()
          ado.Fill(GetDataTable)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Applies an equality filter followed by ORDER BY. The sort text is checked only after the WHERE
  ''' list is built, so a bad parameter name is reported before a bad sort expression.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDtOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' The clause is appended after the optional WHERE, so the statement stays valid both with
      ' and without filters.
      strSql &= " ORDER BY " & CheckOrderBy(strOrderBy)

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        ' Binding happens after all SQL text is final, so a validation failure above never touches
        ' the command.
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataTableSort = New clsDtOrders()
          ado.Fill(GetDataTableSort)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  ''' <summary>
  ''' Applies a mixed filter inside the transaction, with strings matched by LIKE and other types by
  ''' =, and returns all rows that satisfy every condition, unsorted.
  ''' </summary>
  Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDtOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        ' The choice between LIKE and = is made per parameter, so a single call can mix a pattern
        ' on one column with an exact match on another.
        If TypeOf spParam.Value Is String Then
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
        Else
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataTableLike = New clsDtOrders()
          ado.Fill(GetDataTableLike)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

  Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDtOrders

    Dim strSql As String
    Dim lstrWhere As New List(Of String)

    Try
      ' Setup the command string
      strSql = "SELECT " _
       & "[ID], " _
       & "[CustomerID], " _
       & "[OrderNumber], " _
       & "[CustomerNumber], " _
       & "[CustomerName], " _
       & "[Reference], " _
       & "[Comment], " _
       & "[IsUploaded], " _
       & "[DateCreated], " _
       & "[DateUploaded] " _
       & "FROM [Orders]"

      For Each spParam In aspParams
        If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        If TypeOf spParam.Value Is String Then
          ' A string value is inserted as a LIKE pattern without changes, so the caller decides
          ' where the wildcards go.
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
        Else
          lstrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next
      If lstrWhere.Count > 0 Then strSql &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

      ' The sort expression goes through the same character check as in every other Sort method
      ' before it is appended.
      strSql &= " ORDER BY " & CheckOrderBy(strOrderBy)

      ' Initialise the command and data adapter
      Using cmd As New SqlCommand(strSql, scConnection, stTransaction)
        cmd.Parameters.AddRange(aspParams)

        ' Create and fill the DataAdapter and DataSet
        Using ado As New SqlDataAdapter(cmd)
          GetDataTableLikeSort = New clsDtOrders()
          ' The new table is returned to the caller, empty if nothing matched.
          ado.Fill(GetDataTableLikeSort)
        End Using
      End Using

    Catch _ThreadEx As ThreadAbortException
      ' Thread aborts pass through unwrapped, as in every other query method here.
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
    End Try

  End Function

#End Region

End Class
