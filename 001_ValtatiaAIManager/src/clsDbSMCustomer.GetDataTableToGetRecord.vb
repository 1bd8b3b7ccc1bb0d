' Reads rows of the Customer table into typed containers, always selecting the same seventeen
' columns, with each method opening and disposing its own connection from
' g_strConnectionStringBrivoRix so no state is shared between calls. GetDataTable methods fill a
' clsDtSMCustomer directly; GetDataSet and GetRecord methods fill a clsDsSMCustomer under the
' table name "Customer". Filters take three shapes: one CustomerID, a parameter list matched with
' "=", or a "Like" list where string values are matched with LIKE. Sort variants append caller
' text after ORDER BY. Failures other than a thread abort reach callers as a wrapping
' ApplicationException.
Imports System.Data.SqlClient
Imports System.Threading

Partial Friend NotInheritable Class clsDbSMCustomer

#Region "Methods"

#Region " GetDataTable Methods "
  Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dtlData As clsDtSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      ' The column list is repeated verbatim in every method of this file, so adding or renaming a
      ' Customer column means editing every copy.
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        ' The leading "@" is required because the same name serves both as the SQL placeholder
        ' and, once stripped, as the column name. A name such as "Name" without it is rejected
        ' here, before any connection is opened.
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        ' The choice rests on the runtime type of Value. A String such as "Ac%" yields "[Name]
        ' LIKE @Name", so % and _ act as wildcards, while an Integer, DBNull or Nothing yields
        ' "=". A DBNull compared with "=" matches no rows under SQL Server's default ANSI_NULLS
        ' setting.
        If TypeOf strColumn.Value Is String Then
          ' Trim strips "@" from both ends of the name, so "@Name" becomes the bracketed column
          ' [Name]. The parameter name must therefore spell a real column of Customer, or the
          ' server rejects the query.
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & strColumn.ParameterName)
        Else
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
        End If
      Next
      ' Conditions are joined with AND, so every one must hold. For example, "@CustomerTypeID" = 3
      ' and "@Name" = "A%" give "WHERE [CustomerTypeID] = @CustomerTypeID AND [Name] LIKE @Name".
      ' An empty parameter list skips the WHERE entirely.
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      ' strOrderBy is inserted as raw SQL text, not as a parameter, so it must already be a valid
      ' sort list such as "[Name] DESC". An empty string leaves a bare ORDER BY that the server
      ' rejects, which surfaces as the ApplicationException below.
      strSQL &= " ORDER BY " & strOrderBy
      ' The Using blocks dispose the adapter, command and connection in reverse order even when
      ' Fill throws, so no connection stays open after an error.
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          ' The caller's own SqlParameter objects are attached here, so none may already belong to
          ' another command's parameter collection. ADO.NET refuses a parameter owned by a
          ' different collection, so the same objects cannot simply be passed to a second call.
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dtlData = New clsDtSMCustomer
            ' Fill adds one row per matching record. Zero matches leave an empty table rather than
            ' Nothing, and the row count that Fill returns is not used.
            dadData.Fill(dtlData)
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      ' The original exception is kept as InnerException and its message is appended, so callers
      ' see both the table name and the database's own error text.
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    ' Reached only after Fill has succeeded, because every failure path above throws, so dtlData
    ' is always assigned here.
    Return dtlData
  End Function

  ''' <summary>
  ''' Fetches the rows whose CustomerID equals intCustomerID into a table object. An ID with no
  ''' match returns an empty table rather than an error.
  ''' </summary>
  Friend Shared Function GetDataTable(ByVal intCustomerID As Integer) As clsDtSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dtlData As clsDtSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          ' AddWithValue infers the parameter type from the Integer argument, so the value is sent
          ' as an int instead of being pasted into the SQL text.
          cmdData.Parameters.AddWithValue("@CustomerID", intCustomerID)
          Using dadData As New SqlDataAdapter(cmdData)
            dtlData = New clsDtSMCustomer
            dadData.Fill(dtlData)
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dtlData
  End Function

  ''' <summary>
  ''' Runs the same single-ID query as GetDataTable(Integer), with strOrderBy appended after the
  ''' fixed WHERE clause. The ordering only matters when more than one row shares the ID.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal intCustomerID As Integer) As clsDtSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dtlData As clsDtSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID ORDER BY " & strOrderBy
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddWithValue("@CustomerID", intCustomerID)
          Using dadData As New SqlDataAdapter(cmdData)
            dtlData = New clsDtSMCustomer
            dadData.Fill(dtlData)
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dtlData
  End Function
#End Region

#Region " GetDataSet Methods "
  ''' <summary>
  ''' Loads the whole Customer table, unfiltered and unsorted, so row order is whatever the server
  ''' returns.
  ''' </summary>
  Friend Shared Function GetDataSet() As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            ' Naming the table "Customer" puts the rows into the data set's table of that name,
            ' creating it if the set does not already contain one. Code reading the result should
            ' look the table up by that name.
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Loads every customer with no filter, ordered by the raw strOrderBy text.
  ''' </summary>
  Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] ORDER BY " & strOrderBy
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Combines the equality filter of GetDataSet(ParamArray) with the caller's sort. ORDER BY is
  ''' appended after the optional WHERE, so the clauses stay in the order SQL requires.
  ''' </summary>
  Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      strSQL &= " ORDER BY " & strOrderBy
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Applies the pattern-matching filter into a data set. It builds its clause exactly as
  ''' GetDataTableLikeSort does but adds no ORDER BY, so matching rows come back in server order.
  ''' </summary>
  Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        If TypeOf strColumn.Value Is String Then
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & strColumn.ParameterName)
        Else
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
        End If
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Data set form of GetDataTableLikeSort: the same LIKE-or-equals conditions, joined with AND,
  ''' followed by ORDER BY strOrderBy.
  ''' </summary>
  Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        If TypeOf strColumn.Value Is String Then
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & strColumn.ParameterName)
        Else
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
        End If
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      ' ORDER BY is appended after the WHERE clause. When there is no filter it follows FROM
      ' [Customer] directly, which is still valid SQL.
      strSQL &= " ORDER BY " & strOrderBy
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Returns the customer with the given ID inside a data set. The query and result match
  ''' GetRecord(Integer); only the text of the wrapped error message differs.
  ''' </summary>
  Friend Shared Function GetDataSet(ByVal intCustomerID As Integer) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddWithValue("@CustomerID", intCustomerID)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Looks up a single ID into a data set, with a caller-supplied ORDER BY after the fixed WHERE
  ''' clause.
  ''' </summary>
  Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal intCustomerID As Integer) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID ORDER BY " & strOrderBy
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddWithValue("@CustomerID", intCustomerID)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function
#End Region

#Region " GetRecord Methods "
  ''' <summary>
  ''' Although it returns a whole data set, its "Customer" table holds only rows matching
  ''' intCustomerID. Callers should check the row count before reading the first row, since an
  ''' unknown ID yields an empty table.
  ''' </summary>
  Friend Shared Function GetRecord(ByVal intCustomerID As Integer) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddWithValue("@CustomerID", intCustomerID)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' Builds its equality filter from parameter names, as GetDataSet(ParamArray) does. Nothing
  ''' limits the result to one row, so a filter on a non-unique column returns every match.
  ''' </summary>
  Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function

  ''' <summary>
  ''' LIKE-capable counterpart of GetRecord(ParamArray): string values become patterns, other values
  ''' are exact matches, and no sort is applied.
  ''' </summary>
  Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
    ' This routine populates and returns a DataTable based on the parameters and sort order specified
    Dim dsData As clsDsSMCustomer, strSQL As String
    Try
      Dim asColumns As New List(Of String), strColumn As SqlParameter

      strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], " & _
               "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
      For Each strColumn In aspParams
        If Not strColumn.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & strColumn.ParameterName)
        ' A String value such as "%x%" matches any row containing that text anywhere in the
        ' column, while a value with no wildcard characters acts much like an equality test.
        If TypeOf strColumn.Value Is String Then
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & strColumn.ParameterName)
        Else
          asColumns.Add("[" & strColumn.ParameterName.Trim(New Char() {"@"c}) & "] = " & strColumn.ParameterName)
        End If
      Next
      If asColumns.Count > 0 Then strSQL &= " WHERE " & Join(asColumns.ToArray, " AND ")
      Using cnnData As New SqlConnection(g_strConnectionStringBrivoRix)
        cnnData.Open()
        Using cmdData As New SqlCommand(strSQL, cnnData)
          cmdData.Parameters.AddRange(aspParams)
          Using dadData As New SqlDataAdapter(cmdData)
            dsData = New clsDsSMCustomer
            dadData.Fill(dsData, "Customer")
          End Using
        End Using
        cnnData.Close()
      End Using
    Catch exData As ThreadAbortException
      Throw
    Catch exData As System.Exception
      Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & exData.Message, exData)
    End Try
    Return dsData
  End Function
#End Region

#End Region

End Class
