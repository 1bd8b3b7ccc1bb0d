' Reads and writes rows of the Customer table in SQL Server through ADO.NET. The two Update
' overloads run on a connection and transaction supplied by the caller. One sets every column from
' typed arguments, and the other sets only the columns named by the SqlParameter objects passed
' in. The select methods each open their own connection from g_strConnectionStringBrivoRix and
' build a SELECT over the same fixed column list, optionally adding WHERE and ORDER BY clauses,
' then fill a new clsDtSMCustomer. Row variants return the first filled row or Nothing, table
' variants return the whole table, and failures other than ThreadAbortException are rethrown as
' ApplicationException with the original as inner exception.
Partial Friend NotInheritable Class clsDbSMCustomer

#Region "Generated Code"

#Region "SQL Data Methods"

#Region "UPDATE"

  ''' <summary>
  ''' Overwrites every non-key column of one Customer row with the given values. Nullable arguments
  ''' and Nothing strings become SQL NULL, so a caller that wants to keep an existing value must
  ''' pass it back in rather than leave it empty.
  ''' </summary>
  Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, _
ByVal stTransaction As SqlClient.SqlTransaction, _
ByVal intCustomerID As Int32, _
ByVal strName As String, _
ByVal intCustomerTypeID As Nullable(Of Int32), _
ByVal dtUpdatedOn As Nullable(Of Date), _
ByVal strUpdatedBy As String, _
ByVal dtCreatedOn As Nullable(Of Date), _
ByVal strCreatedBy As String, _
ByVal intVersion As Int32, _
ByVal bytSystem As Nullable(Of Byte), _
ByVal strExternalReference As String, _
ByVal intCurrencyID As Int32, _
ByVal intTaxCodeID As Nullable(Of Int32), _
ByVal intPaymentTermsID As Nullable(Of Int32), _
ByVal intEDIFileFormat As Nullable(Of Int32), _
ByVal strEDIReference As String, _
ByVal strEDIEMail As String, _
ByVal strEDISubjectHeaderSuffix As String _
)
    Try

      Dim strSQLCmd As String

      ' The WHERE clause filters only on CustomerID, so Version is written as given and is not
      ' compared against the stored value.
      strSQLCmd = "UPDATE [Customer] SET [Name] = @Name, [CustomerTypeID] = @CustomerTypeID, [UpdatedOn] = @UpdatedOn, [UpdatedBy] = @UpdatedBy, [CreatedOn] = @CreatedOn, [CreatedBy] = @CreatedBy, [Version] = @Version, [System] = @System, [ExternalReference] = @ExternalReference, [CurrencyID] = @CurrencyID, [TaxCodeID] = @TaxCodeID, [PaymentTermsID] = @PaymentTermsID, [EDIFileFormat] = @EDIFileFormat, [EDIReference] = @EDIReference, [EDIEMail] = @EDIEMail, [EDISubjectHeaderSuffix] = @EDISubjectHeaderSuffix WHERE [CustomerID] = @CustomerID"

      ' The command joins the caller's connection and transaction, so the connection must already
      ' be open. Committing or rolling back is left to the caller, and the update is not final
      ' until the caller commits.
      Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection, stTransaction)
        scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
        scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
        ' A Nullable(Of T) with no value compares as Nothing here, so DBNull.Value is sent.
        ' Otherwise the boxed inner value is sent; for example, intCustomerTypeID = 3 gives
        ' @CustomerTypeID = 3, while an empty Nullable gives NULL.
        If intCustomerTypeID Is Nothing Then
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
        End If
        If dtUpdatedOn Is Nothing Then
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If
        ' Only Nothing maps to NULL for string columns; a zero-length string is sent as a value,
        ' not as NULL.
        If strUpdatedBy Is Nothing Then
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If
        If dtCreatedOn Is Nothing Then
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If
        If strCreatedBy Is Nothing Then
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If
        ' Version and CurrencyID are plain Int32 arguments, so they are always written as values
        ' and can never be set to NULL through this overload.
        scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
        If bytSystem Is Nothing Then
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        End If
        If strExternalReference Is Nothing Then
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If
        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
        If intTaxCodeID Is Nothing Then
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If
        If intPaymentTermsID Is Nothing Then
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If
        If intEDIFileFormat Is Nothing Then
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If
        If strEDIReference Is Nothing Then
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If
        If strEDIEMail Is Nothing Then
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If
        If strEDISubjectHeaderSuffix Is Nothing Then
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If

        ' The affected-row count is discarded, so an unknown CustomerID updates nothing and raises
        ' no error.
        scCommand.ExecuteNonQuery()

      End Using

    Catch ex2 As Threading.ThreadAbortException
      ' A thread abort is rethrown bare so it keeps its own type instead of being wrapped below.
      Throw
    Catch ex As Exception
      ' Every other failure is wrapped with the method name and table, and the original exception
      ' is kept as InnerException for diagnosis.
      Throw New ApplicationException("clsDbSMCustomer.Update: Error updating record in table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' Updates only the columns the caller names, one per SqlParameter, on the row matching
  ''' intCustomerID. Like the full overload, it runs on the caller's open connection and transaction
  ''' and leaves commit to the caller.
  ''' </summary>
  Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, _
                          ByVal stTransaction As SqlClient.SqlTransaction, _
                          ByVal intCustomerID As Int32, _
                          ByVal ParamArray aspParams() As SqlClient.SqlParameter)
    Const Procedure As String = "clsDbSMCustomer.Update"

    Try

      Dim strSQLCmd As String
      Dim aspUpdateElements As New List(Of String)

      For Each spParameter As SqlClient.SqlParameter In aspParams

        ' Each name must start with '@' because it is used both as the SQL placeholder and, once
        ' stripped, as the column name.
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If

        ' The column name comes straight from the parameter name, so names must match Customer
        ' columns exactly; for example "@Name" yields "[Name] = @Name".
        aspUpdateElements.Add("[" & spParameter.ParameterName.TrimStart("@"c) & "] = " & spParameter.ParameterName)

      Next

      ' Two parameters @Name and @Version give "UPDATE [Customer] SET [Name] = @Name, [Version] =
      ' @Version WHERE [CustomerID] = @CustomerID". With no parameters the SET list is empty, the
      ' server rejects the statement, and the error surfaces as the ApplicationException below.
      strSQLCmd = "UPDATE [Customer] SET " & String.Join(", ", aspUpdateElements.ToArray()) & " WHERE [CustomerID] = @CustomerID"

      Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection, stTransaction)
        scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
        ' The caller's parameters are added after @CustomerID, so also passing @CustomerID in
        ' aspParams puts that name on the command twice.
        scCommand.Parameters.AddRange(aspParams)

        scCommand.ExecuteNonQuery()

      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException(Procedure & ": Error updating record in table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
  End Sub
#End Region

#Region "SELECT"

  ''' <summary>
  ''' Returns the first row of the whole Customer table, or Nothing when the table is empty.
  ''' </summary>
  Friend Shared Function GetDataRow() As clsDrSMCustomer
    Dim drMyDataRow As clsDrSMCustomer = Nothing
    Dim strSQLCmd As String
    Try

      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

      ' Each select opens its own connection, so it runs outside any transaction a caller holds
      ' for Update.
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            Using dtMyDataTable As New clsDtSMCustomer()
              sdaAdapter.Fill(dtMyDataTable)
              If dtMyDataTable.Rows.Count > 0 Then
                ' There is no ORDER BY, so which row comes first depends on the order the server
                ' returns. The cast relies on clsDtSMCustomer producing rows of type
                ' clsDrSMCustomer.
                drMyDataRow = CType(dtMyDataTable.Rows(0), clsDrSMCustomer)
              End If
            End Using
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return drMyDataRow
  End Function

  ''' <summary>
  ''' Returns the first row whose columns equal all the given parameter values, or Nothing when none
  ''' match.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMCustomer
    Dim drMyDataRow As clsDrSMCustomer = Nothing
    Dim strSQLCmd As String
    Try

      Dim aspCriteriaElements As New List(Of String)
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each spParameter As SqlClient.SqlParameter In aspParams
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If
        ' Trim strips '@' from both ends of the name, unlike TrimStart in Update. Criteria are
        ' joined with AND, so @Name and @System give "WHERE [Name] = @Name AND [System] =
        ' @System".
        aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
      Next
      ' With no parameters no WHERE is added, and the query matches every row, like the
      ' parameterless overload.
      If aspCriteriaElements.Count > 0 Then
        strSQLCmd &= " WHERE " & Join(aspCriteriaElements.ToArray(), " AND ")
      End If

      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          ' A parameter whose value is DBNull produces "= NULL", which under the default
          ' ANSI_NULLS setting matches no rows.
          scCommand.Parameters.AddRange(aspParams)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            Using dtMyDataTable As New clsDtSMCustomer()
              sdaAdapter.Fill(dtMyDataTable)
              If dtMyDataTable.Rows.Count > 0 Then
                drMyDataRow = CType(dtMyDataTable.Rows(0), clsDrSMCustomer)
              End If
            End Using
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return drMyDataRow
  End Function

#Region "SELECT - Like"

  ''' <summary>
  ''' Like the parameter GetDataRow overload, but string values are matched with LIKE. It returns
  ''' the first match or Nothing.
  ''' </summary>
  Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMCustomer
    Dim drMyDataRow As clsDrSMCustomer = Nothing
    Dim strSQLCmd As String
    Try

      Dim aspCriteriaElements As New List(Of String)
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each spParameter As SqlClient.SqlParameter In aspParams
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If
        ' Only String values get LIKE, and the caller supplies any wildcards in the value; for
        ' example @Name = "Acm%" gives "[Name] LIKE @Name" and matches names beginning "Acm". A
        ' string with no wildcard behaves much like equality, while numbers, dates and DBNull
        ' still use "=".
        If TypeOf spParameter.Value Is String Then
          aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)
        Else
          aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
        End If
      Next
      If aspCriteriaElements.Count > 0 Then
        strSQLCmd &= " WHERE " & Join(aspCriteriaElements.ToArray(), " AND ")
      End If

      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          scCommand.Parameters.AddRange(aspParams)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            Using dtMyDataTable As New clsDtSMCustomer()
              sdaAdapter.Fill(dtMyDataTable)
              If dtMyDataTable.Rows.Count > 0 Then
                drMyDataRow = CType(dtMyDataTable.Rows(0), clsDrSMCustomer)
              End If
            End Using
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return drMyDataRow
  End Function

#End Region

  ''' <summary>
  ''' Looks up one row by CustomerID. If several rows shared the value, only the first returned
  ''' would be kept.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal intCustomerID As Int32) As clsDrSMCustomer
    Dim drMyDataRow As clsDrSMCustomer = Nothing
    Dim strSQLCmd As String
    Try

      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          ' AddWithValue infers the SQL type from the Int32 argument, giving an int parameter.
          scCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            Using dtMyDataTable As New clsDtSMCustomer()
              sdaAdapter.Fill(dtMyDataTable)
              If dtMyDataTable.Rows.Count > 0 Then
                drMyDataRow = CType(dtMyDataTable.Rows(0), clsDrSMCustomer)
              End If
            End Using
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return drMyDataRow
  End Function

  ''' <summary>
  ''' Returns every Customer row in a new table; the table is empty, not Nothing, when there are no
  ''' rows.
  ''' </summary>
  Friend Shared Function GetDataTable() As clsDtSMCustomer
    Dim dtMyDataTable As clsDtSMCustomer
    Dim strSQLCmd As String
    Try

      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            ' The table is created outside any Using and returned, so the caller owns it and its
            ' lifetime.
            dtMyDataTable = New clsDtSMCustomer()
            sdaAdapter.Fill(dtMyDataTable)
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return dtMyDataTable
  End Function

  ''' <summary>
  ''' Returns all Customer rows ordered by strOrderBy, which is inserted verbatim into the SQL after
  ''' a character check.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtSMCustomer
    Dim dtMyDataTable As clsDtSMCustomer
    Dim strSQLCmd As String
    Try

      ' The pattern allows only letters, digits, underscore, square brackets, whitespace, commas
      ' and periods. "[Name] DESC, [CustomerID]" passes, while text containing ';', quotes or
      ' parentheses is rejected before any connection opens. An empty string fails the '+', and
      ' Nothing makes IsMatch throw, which is wrapped like any other error.
      If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]+$") Then
        Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
      End If
      ' The check covers only characters, so an unknown column or misspelt keyword still passes
      ' and fails at the server.
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] ORDER BY " & strOrderBy
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            dtMyDataTable = New clsDtSMCustomer()
            sdaAdapter.Fill(dtMyDataTable)
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return dtMyDataTable
  End Function

  ''' <summary>
  ''' Returns every row whose columns equal all the given parameter values, joined with AND. With no
  ''' parameters it returns the whole table.
  ''' </summary>
  Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMCustomer
    Dim dtMyDataTable As clsDtSMCustomer
    Dim strSQLCmd As String
    Try

      Dim aspCriteriaElements As New List(Of String)
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each spParameter As SqlClient.SqlParameter In aspParams
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If
        aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
      Next
      If aspCriteriaElements.Count > 0 Then
        strSQLCmd &= " WHERE " & Join(aspCriteriaElements.ToArray(), " AND ")
      End If

      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          scCommand.Parameters.AddRange(aspParams)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            dtMyDataTable = New clsDtSMCustomer()
            sdaAdapter.Fill(dtMyDataTable)
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return dtMyDataTable
  End Function

  ''' <summary>
  ''' Combines the equality filter of the parameter GetDataTable overload with the ORDER BY of
  ''' GetDataTableSort.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMCustomer
    Dim dtMyDataTable As clsDtSMCustomer
    Dim strSQLCmd As String
    Try

      Dim aspCriteriaElements As New List(Of String)
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each spParameter As SqlClient.SqlParameter In aspParams
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If
        aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
      Next
      If aspCriteriaElements.Count > 0 Then
        strSQLCmd &= " WHERE " & Join(aspCriteriaElements.ToArray(), " AND ")
      End If

      ' The sort text is checked after the WHERE clause is built but before the connection opens,
      ' so a rejected sort never reaches the database.
      If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]+$") Then
        Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
      End If
      ' For example, @System and "[Name]" give "... FROM [Customer] WHERE [System] = @System ORDER
      ' BY [Name]"; ORDER BY must follow WHERE, so this order of appending matters.
      strSQLCmd &= " ORDER BY " & strOrderBy
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          scCommand.Parameters.AddRange(aspParams)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            dtMyDataTable = New clsDtSMCustomer()
            sdaAdapter.Fill(dtMyDataTable)
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return dtMyDataTable
  End Function

#Region "SELECT - Like"

  ''' <summary>
  ''' Returns all rows matching the parameters, using the same LIKE-for-strings and
  ''' equals-for-others split as GetDataRowLike, rather than only the first match.
  ''' </summary>
  Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMCustomer
    Dim dtMyDataTable As clsDtSMCustomer
    Dim strSQLCmd As String
    Try

      Dim aspCriteriaElements As New List(Of String)
      strSQLCmd = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each spParameter As SqlClient.SqlParameter In aspParams
        If Not spParameter.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
        End If
        ' A string value without '%' or '_' matches like equality, so callers wanting a partial
        ' match must add wildcards themselves, for example "%ltd".
        If TypeOf spParameter.Value Is String Then
          aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)
        Else
          aspCriteriaElements.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
        End If
      Next
      If aspCriteriaElements.Count > 0 Then
        strSQLCmd &= " WHERE " & Join(aspCriteriaElements.ToArray(), " AND ")
      End If

      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQLCmd, scConnection)
          scCommand.Parameters.AddRange(aspParams)

          Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
            dtMyDataTable = New clsDtSMCustomer()
            sdaAdapter.Fill(dtMyDataTable)
          End Using

        End Using

        scConnection.Close()
      End Using

    Catch ex2 As Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
    Finally
    End Try
    Return dtMyDataTable
  End Function

#End Region

#End Region

#End Region

#End Region

End Class
