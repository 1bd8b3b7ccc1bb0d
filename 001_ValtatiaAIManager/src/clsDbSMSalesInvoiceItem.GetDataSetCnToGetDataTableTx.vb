' Reads rows of the SalesInvoiceItem table into typed containers: a data set, a data table or a
' single data row. Every method selects the same column list and differs only in its filter, its
' ordering, the shape it returns and whether the command joins a caller-supplied transaction.
' Filters come either from a single SalesInvoiceItemID argument or from SqlParameter arrays whose
' names double as column names. The ...Like variants compare String values with LIKE and all other
' values with =. Every method passes ThreadAbortException up unchanged and wraps any other failure
' in an ApplicationException that carries a method label, the table name and the original
' exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " GetDataSet Functions "

 ''' <summary>
 ''' Returns every matching row, sorted, in a new typed data set. Each SqlParameter supplies a value
 ''' and also names the column it filters: the name without its '@' becomes the bracketed column.
 ''' String values are compared with LIKE and other values with =, and all conditions are joined
 ''' with AND. With no parameters the WHERE clause is left out, so the whole table comes back sorted
 ''' by strOrderBy.
 ''' </summary>
 Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement, starting with base query
   Dim strSQL As String

   ' Create list for parameters
   Dim astrFilter As New List(Of String)

   ' Base query. The column list is repeated verbatim in every method here, so any change to the
   ' selected columns must be made in each copy to keep the results alike.
   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Append filter to SQL
   For Each spParam As SqlParameter In aspParams

    ' Check that parameter name is valid
    If spParam.ParameterName.StartsWith("@") = False Then
     ' This check runs inside the Try block, so the handler below catches this exception and wraps
     ' it again. Callers see this text after the method's own error prefix.
     Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
    End If

    ' Filter by field=value combinations
    If TypeOf spParam.Value Is String Then
     ' Trim strips '@' from both ends of the name. For example, @Description with value "Bolt%"
     ' yields [Description] LIKE @Description. The caller supplies any % or _ wildcards, because
     ' none are added here.
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
    Else
     ' Non-string values, DBNull included, take the equality branch. For example, @SalesInvoiceID
     ' = 42 yields [SalesInvoiceID] = @SalesInvoiceID. Under the default ANSI_NULLS setting, a
     ' DBNull value matches no rows.
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
    End If

   Next

   ' Add filter, if any.
   If astrFilter.Count > 0 Then strSQL &= " WHERE " & Join(astrFilter.ToArray(), " AND ")

   ' Append Order By clause
   strSQL &= " ORDER BY " & strOrderBy

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters for command
    scmSelect.Parameters.AddRange(aspParams)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetDataSetLikeSort = New clsDsSMSalesInvoiceItem
     ' strOrderBy was appended as written after the WHERE clause, so it must be a valid ORDER BY
     ' expression such as "[LineNumber] DESC". An empty string leaves a bare ORDER BY, which the
     ' server rejects and which surfaces as the wrapped error below. Fill opens the connection if
     ' it is closed and closes it again afterwards, and it loads the rows into the data set's
     ' table named SalesInvoiceItem.
     sdaSelect.Fill(GetDataSetLikeSort, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   ' ThreadAbortException is passed up unchanged so the general handler below does not wrap it.
   Throw

  Catch ex As Exception
   ' All other failures, SQL errors included, become an ApplicationException that keeps the
   ' original as InnerException. The message says GetDataSet, so the log text alone does not tell
   ' this overload from the others.
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Loads the rows whose SalesInvoiceItemID equals the argument into a new typed data set. If no
 ''' row matches, no rows are added, but the result is still a data set and never Nothing.
 ''' </summary>
 Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
     ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   ' The filter is fixed to one column and the ID travels as an Int32 parameter. No name checking
   ' is needed, and the query text is identical on every call.
   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters
    scmSelect.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetDataSet = New clsDsSMSalesInvoiceItem
     ' Connection handling matches the other data set methods: Fill opens a closed connection only
     ' for the call and leaves an already open one open.
     sdaSelect.Fill(GetDataSet, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Performs the same single-ID lookup as GetDataSet, with strOrderBy appended after the WHERE
 ''' clause. Because the filter is on SalesInvoiceItemID, the ordering only has an effect when more
 ''' than one row shares that ID.
 ''' </summary>
 Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, _
     ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   ' strOrderBy is joined after the parameterised WHERE clause, so it must be SQL column text such
   ' as "[LineNumber]". Only the ID is sent as a parameter.
   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID ORDER BY " & strOrderBy

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters
    scmSelect.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetDataSetSort = New clsDsSMSalesInvoiceItem
     sdaSelect.Fill(GetDataSetSort, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   ' The error label reads GetDataSet here as well.
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

#End Region
#Region " GetRecord Functions "

 ''' <summary>
 ''' Uses the same query, parameter and result type as GetDataSet(connection, ID), so the two calls
 ''' return the same rows.
 ''' </summary>
 Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
     ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters
    scmSelect.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetRecord = New clsDsSMSalesInvoiceItem
     ' A missing ID leaves the returned data set's table without rows. A row count of zero, not
     ' Nothing, signals that no row matched.
     sdaSelect.Fill(GetRecord, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement, starting with base query
   Dim strSQL As String

   ' Create list for parameters
   Dim astrFilter As New List(Of String)

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Append filter to SQL
   For Each spParam As SqlParameter In aspParams

    ' Check that parameter name is valid
    If spParam.ParameterName.StartsWith("@") = False Then
     ' As in the other ParamArray methods, this exception is caught and wrapped by the general
     ' handler.
     Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
    End If

    ' Filter by field=value combinations
    astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)

   Next

   ' Add filter, if any.
   If astrFilter.Count > 0 Then strSQL &= " WHERE " & Join(astrFilter.ToArray(), " AND ")

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters for command
    scmSelect.Parameters.AddRange(aspParams)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetRecord = New clsDsSMSalesInvoiceItem
     ' The caller's SqlParameter objects are added to this command as they are. Their names match
     ' the @Name tokens in the WHERE clause because each condition was built from those same
     ' names.
     sdaSelect.Fill(GetRecord, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Applies the same filter rules as GetDataSetLikeSort but adds no ORDER BY, so the row order is
 ''' whatever the server returns.
 ''' </summary>
 Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
  Try

   ' Create SQL statement, starting with base query
   Dim strSQL As String

   ' Create list for parameters
   Dim astrFilter As New List(Of String)

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Append filter to SQL
   For Each spParam As SqlParameter In aspParams

    ' Check that parameter name is valid
    If spParam.ParameterName.StartsWith("@") = False Then
     Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
    End If

    ' Filter by field=value combinations
    If TypeOf spParam.Value Is String Then
     ' For example, @Notes = "%urgent%" and @LineTypeID = 3 produce WHERE [Notes] LIKE @Notes AND
     ' [LineTypeID] = @LineTypeID.
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
    Else
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
    End If

   Next

   ' Add filter, if any.
   If astrFilter.Count > 0 Then strSQL &= " WHERE " & Join(astrFilter.ToArray(), " AND ")

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection)

    ' Set parameters for command
    scmSelect.Parameters.AddRange(aspParams)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataSet
     GetRecordLike = New clsDsSMSalesInvoiceItem
     sdaSelect.Fill(GetRecordLike, "SalesInvoiceItem")

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   ' This label says GetRecord, the same label used by the exact-match overload.
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

#End Region
#Region " GetDataRow Functions "

 ''' <summary>
 ''' Reads the whole table inside the caller's transaction and returns only its first row. It
 ''' returns Nothing when the table is empty, because the function result is then never assigned.
 ''' There is no ORDER BY, so the server decides which row comes first.
 ''' </summary>
 Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
     ByVal stTransaction As SqlTransaction) As clsDrSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create data table
     Using dtData As New clsDtSMSalesInvoiceItem

      ' Fill the table
      sdaSelect.Fill(dtData)

      ' Retrieve row, if any
      If dtData.Rows.Count > 0 Then
       ' Rows(0) is the first row in the order Fill received the rows.
       GetDataRow = dtData.Rows(0)
      End If

     End Using

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Uses the exact-match filter of GetRecord(ParamArray), runs on the caller's transaction, and
 ''' returns the first matching row or Nothing. When several rows match, the rest are dropped.
 ''' Without an ORDER BY, which row is kept is not fixed.
 ''' </summary>
 Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
     ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoiceItem
  Try

   ' Create SQL statement, starting with base query
   Dim strSQL As String

   ' Create list for parameters
   Dim astrFilter As New List(Of String)

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Append filter to SQL
   For Each spParam As SqlParameter In aspParams

    ' Check that parameter name is valid
    If spParam.ParameterName.StartsWith("@") = False Then
     Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
    End If

    ' Filter by field=value combinations
    astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)

   Next

   ' Add filter, if any.
   If astrFilter.Count > 0 Then strSQL &= " WHERE " & Join(astrFilter.ToArray(), " AND ")

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)

    ' Set parameters for command
    scmSelect.Parameters.AddRange(aspParams)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create data table
     Using dtData As New clsDtSMSalesInvoiceItem

      ' Fill the table
      sdaSelect.Fill(dtData)

      ' Retrieve row, if any
      If dtData.Rows.Count > 0 Then
       ' Only one row is returned, even when the filter matched many.
       GetDataRow = dtData.Rows(0)
      End If

     End Using

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Uses the LIKE/= filter of GetRecordLike and keeps only the first matching row. A pattern such
 ''' as "%bolt%" can match several rows, of which only one is returned.
 ''' </summary>
 Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
     ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoiceItem
  Try

   ' Create SQL statement, starting with base query
   Dim strSQL As String

   ' Create list for parameters
   Dim astrFilter As New List(Of String)

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Append filter to SQL
   For Each spParam As SqlParameter In aspParams

    ' Check that parameter name is valid
    If spParam.ParameterName.StartsWith("@") = False Then
     Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
    End If

    ' Filter by field=value combinations
    If TypeOf spParam.Value Is String Then
     ' Strings always use LIKE here, so a literal % or _ in the value acts as a wildcard instead
     ' of matching itself.
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
    Else
     astrFilter.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
    End If

   Next

   ' Add filter, if any.
   If astrFilter.Count > 0 Then strSQL &= " WHERE " & Join(astrFilter.ToArray(), " AND ")

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)

    ' Set parameters for command
    scmSelect.Parameters.AddRange(aspParams)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create data table
     Using dtData As New clsDtSMSalesInvoiceItem

      ' Fill the table
      sdaSelect.Fill(dtData)

      ' Retrieve row, if any
      If dtData.Rows.Count > 0 Then
       GetDataRowLike = dtData.Rows(0)
      End If

     End Using

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   ' This label reads GetDataRow, the same label used by the exact-match overloads.
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Single-ID lookup on the caller's transaction. It returns Nothing when no row has that ID.
 ''' </summary>
 Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
     ByVal intSalesInvoiceItemID As Int32) As clsDrSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)
    ' Set parameters
    scmSelect.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create data table
     Using dtData As New clsDtSMSalesInvoiceItem

      ' Fill the table
      sdaSelect.Fill(dtData)

      ' Retrieve row, if any
      If dtData.Rows.Count > 0 Then
       ' When one ID can match several rows, the first row received is the one returned.
       GetDataRow = dtData.Rows(0)
      End If

     End Using

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

#End Region
#Region " GetDataTable Functions "

 ''' <summary>
 ''' Returns every row of the table in a new typed data table, with the command enlisted in
 ''' stTransaction. ADO.NET refuses to run a command on a connection that has a pending local
 ''' transaction unless the command is given that transaction. For this reason the DataRow and
 ''' DataTable methods take one.
 ''' </summary>
 Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataTable
     GetDataTable = New clsDtSMSalesInvoiceItem
     ' Unlike the DataRow methods, this method returns the filled table itself. The table is not
     ' disposed here and belongs to the caller.
     sdaSelect.Fill(GetDataTable)

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

 ''' <summary>
 ''' Same as GetDataTable, with strOrderBy appended after FROM. The text must be a valid ORDER BY
 ''' list such as "[SalesInvoiceID], [LineNumber]". An empty string ends in a server error, which is
 ''' wrapped below.
 ''' </summary>
 Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtSMSalesInvoiceItem
  Try

   ' Create SQL statement
   Dim strSQL As String

   strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] ORDER BY " & strOrderBy

   ' Create command
   Using scmSelect As New SqlCommand(strSQL, scConnection, stTransaction)

    ' Create adapter
    Using sdaSelect As New SqlDataAdapter(scmSelect)

     ' Create and fill DataTable
     GetDataTableSort = New clsDtSMSalesInvoiceItem
     sdaSelect.Fill(GetDataTableSort)

    End Using

   End Using

  Catch ex As System.Threading.ThreadAbortException

   Throw

  Catch ex As Exception
   ' This label reads GetDataTable, matching the unsorted version.
   Throw New System.ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)
  End Try
 End Function

#End Region

End Class
