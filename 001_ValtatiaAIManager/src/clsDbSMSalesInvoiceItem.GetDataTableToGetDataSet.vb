' Reads rows of the SalesInvoiceItem SQL Server table into a new clsDtSMSalesInvoiceItem table or
' a clsDsSMSalesInvoiceItem data set, and every method selects the same fixed column list. The
' filtered methods turn each caller-supplied SqlParameter into a WHERE condition on the column of
' the same name, join the conditions with AND, and attach the same parameters to the command, so
' the values never enter the SQL text. The Like variants compare string values with LIKE instead
' of equality. The Sort variants append an ORDER BY clause that CheckedOrderBy first checks
' against m_hsColumnNames, the same name set IsColumnName uses for parameter names. Each call
' opens and disposes its own connection, and any failure other than a thread abort is rethrown as
' an ApplicationException that keeps the original error as its inner exception.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

	Friend Shared Function GetDataTable(ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			' This column list is repeated in every method and in m_hsColumnNames, so a column
			' added here must be added to all of them, or it can be returned but not filtered or
			' sorted on.
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			' If Nothing is passed instead of an array, this loop throws, and the error comes out
			' as the wrapped ApplicationException in the Catch below.
			For Each aspThisParam In aspParams
				' A name without the leading '@' would not match the placeholder written into the
				' WHERE text, so it is rejected before any SQL is built.
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				' Trim strips '@' from both ends, so '@UnitID' is checked as 'UnitID'. The name is
				' pasted into the SQL text, which is why only names found in m_hsColumnNames are
				' accepted.
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				' Builds one condition per parameter, for example '[UnitID] = @UnitID', which
				' binds the column to the parameter of the same name.
				lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
			Next aspThisParam
			' The conditions are combined with AND, so parameters @ItemID and @UnitID return only
			' rows that match both. Join is the Visual Basic string function.
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            ' Each call opens its own connection from the global connection string, and the Using
            ' block disposes it even when Fill throws.
            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    ' The caller's own parameter objects are attached here and supply the values
                    ' for the placeholders built above.
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        ' The function name holds the result, and it is returned only if Fill
                        ' completes, because any failure leaves through the Catch blocks.
                        GetDataTable = New clsDtSMSalesInvoiceItem()
                        ' Fill adds one DataRow per result row. When nothing matches, the table
                        ' comes back empty rather than as Nothing.
                        adpNew.Fill(GetDataTable)
                    End Using
                End Using
                ' This is reached only on success. On failure, the dispose at End Using closes the
                ' connection instead.
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			' Thread aborts are rethrown unchanged so that they are not hidden inside an
			' ApplicationException.
			Throw
		Catch exp As Exception
			' Any other error, including the validation exceptions thrown above, is wrapped with
			' the method and table name, and the original is kept as InnerException.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	'GetDataTable

	''' <summary>
	''' Filters the same way as GetDataTable with parameters and adds an ORDER BY taken from
	''' strOrderBy, such as 'LineNumber' or '[DeliveryDate] DESC, LineNumber'. An empty or Nothing
	''' order string is rejected, so callers that do not need sorting must use the unsorted
	''' overload.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
			Next aspThisParam
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")
			' ORDER BY goes after WHERE, as SQL requires. CheckedOrderBy throws before any
			' connection is opened if a term is not a known column, optionally followed by ASC or
			' DESC.
			strSQL &= " ORDER BY " & CheckedOrderBy(strOrderBy)

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    ' The parameters that fill the WHERE placeholders are attached, and the order
                    ' text needs none because it was checked and concatenated above.
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataTableSort = New clsDtSMSalesInvoiceItem()
                        adpNew.Fill(GetDataTableSort)
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	'GetDataTableSort

	Friend Shared Function GetDataTableLike(ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				' The branch depends on the runtime type of Value, not on SqlDbType. A DBNull
				' value takes the equality branch, and '= NULL' matches no rows under SQL Server's
				' default null handling.
				If TypeOf aspThisParam.Value Is String Then
					' Without a wildcard, LIKE acts much like equality, so plain strings still
					' find exact matches. The characters '%', '_' and '[' inside the value act as
					' pattern characters rather than literals.
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] LIKE " & aspThisParam.ParameterName)
				Else
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
				End If
			Next aspThisParam
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    ' Both the LIKE and the equality placeholders bind to these same parameter
                    ' objects.
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataTableLike = New clsDtSMSalesInvoiceItem()
                        adpNew.Fill(GetDataTableLike)
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataTableLike

	''' <summary>
	''' Combines the LIKE-for-strings filter of GetDataTableLike with the checked ORDER BY of
	''' GetDataTableSort.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				If TypeOf aspThisParam.Value Is String Then
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] LIKE " & aspThisParam.ParameterName)
				Else
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
				End If
			Next aspThisParam
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")
			' The order string is checked only after every parameter has passed, so a bad
			' parameter name is reported before a bad sort term.
			strSQL &= " ORDER BY " & CheckedOrderBy(strOrderBy)

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataTableLikeSort = New clsDtSMSalesInvoiceItem()
                        adpNew.Fill(GetDataTableLikeSort)
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	'GetDataTableLikeSort


	''' <summary>
	''' Returns the rows whose SalesInvoiceItemID equals the given number. The SQL text is fixed, so
	''' no name checking is needed, and an ID with no row gives an empty table.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal intSalesInvoiceItemID As Integer) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    ' AddWithValue infers the parameter type from the Integer argument.
                    cmdNew.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataTable = New clsDtSMSalesInvoiceItem()
                        adpNew.Fill(GetDataTable)
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataTable 

	''' <summary>
	''' Performs the same key lookup as GetDataTable(Integer), with the order clause checked by
	''' CheckedOrderBy and appended to the fixed text.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal intSalesInvoiceItemID As Integer) As clsDtSMSalesInvoiceItem

		Try
			Dim strSQL As String
			' The order string is checked before it is concatenated because, unlike the ID, column
			' names in ORDER BY cannot be passed as parameter values.
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID ORDER BY " & CheckedOrderBy(strOrderBy)

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    cmdNew.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataTableSort = New clsDtSMSalesInvoiceItem()
                        adpNew.Fill(GetDataTableSort)
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataTableSort 

	''' <summary>
	''' Reads the whole table, with no filter, into a new typed data set.
	''' </summary>
	Friend Shared Function GetDataSet() As clsDsSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataSet = New clsDsSMSalesInvoiceItem()
                        ' The table name argument sends the rows into the data set's table called
                        ' SalesInvoiceItem, and Fill creates a table of that name if the data set
                        ' has none.
                        adpNew.Fill(GetDataSet, "SalesInvoiceItem")
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataSet 

	''' <summary>
	''' Reads the whole table into a new data set, sorted by the checked order string.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsSMSalesInvoiceItem

		Try
			Dim strSQL As String
			' With no WHERE clause, ORDER BY follows FROM directly.
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] ORDER BY " & CheckedOrderBy(strOrderBy)

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataSetSort = New clsDsSMSalesInvoiceItem()
                        adpNew.Fill(GetDataSetSort, "SalesInvoiceItem")
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataSetSort 

	Friend Shared Function GetDataSet(ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
			Next aspThisParam
			' With no parameters, this returns every row, exactly as GetDataSet() does.
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataSet = New clsDsSMSalesInvoiceItem()
                        adpNew.Fill(GetDataSet, "SalesInvoiceItem")
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataSet 

	''' <summary>
	''' Data set counterpart of GetDataTableSort, with the same parameter rules and the same order
	''' checking.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
			Next aspThisParam
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")
			' An empty order string makes CheckedOrderBy throw here, even when the filter itself
			' is valid.
			strSQL &= " ORDER BY " & CheckedOrderBy(strOrderBy)

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataSetSort = New clsDsSMSalesInvoiceItem()
                        adpNew.Fill(GetDataSetSort, "SalesInvoiceItem")
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataSetSort 

	''' <summary>
	''' Data set counterpart of GetDataTableLike, using LIKE for string values and equality for all
	''' other values.
	''' </summary>
	Friend Shared Function GetDataSetLike(ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

		Try
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			Dim aspThisParam As SqlParameter
			Dim lstWhere As New List(Of String)
			For Each aspThisParam In aspParams
				If (Not aspThisParam.ParameterName.StartsWith("@")) Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspThisParam.ParameterName)
				If (Not IsColumnName(aspThisParam.ParameterName.Trim(New [Char]() {"@"c}))) Then Throw New ApplicationException("Parameter name does not match a column. Parameter: " & aspThisParam.ParameterName)
				If TypeOf aspThisParam.Value Is String Then
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] LIKE " & aspThisParam.ParameterName)
				Else
					lstWhere.Add("[" & aspThisParam.ParameterName.Trim(New [Char]() {"@"c}) & "] = " & aspThisParam.ParameterName)
				End If
			Next aspThisParam
			If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using cnNew As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                cnNew.Open()
                Using cmdNew As New SqlClient.SqlCommand(strSQL, cnNew)
                    cmdNew.Parameters.AddRange(aspParams)
                    Using adpNew As New SqlClient.SqlDataAdapter(cmdNew)
                        GetDataSetLike = New clsDsSMSalesInvoiceItem()
                        adpNew.Fill(GetDataSetLike, "SalesInvoiceItem")
                    End Using
                End Using
                cnNew.Close()
            End Using

		Catch exp As Threading.ThreadAbortException
			Throw
		Catch exp As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & exp.Message, exp)
		End Try

	End Function	 'GetDataSetLike

	''' <summary>
	''' Holds every selectable column name, compared ignoring case, and is used to check parameter
	''' names and ORDER BY columns, the only caller-supplied text placed into the SQL. It holds the
	''' same names as the SELECT lists and must change with them.
	''' </summary>
	Private Shared ReadOnly m_hsColumnNames As New HashSet(Of String)(New String() {"SalesInvoiceItemID", "SalesInvoiceID", "SalesOrderItemID", "TransActionLineID", "LineTypeID", "Description", "ItemID", "Length", "Width", "Weight", "Area", "CustomerPartNumber", "DeliveryDate", "ItemLocationID", "CostCodeID", "InvoicedQuantity", "DeliveredInFull", "UnitID", "OriginalUnitPrice", "UnitPrice", "DiscountPercent", "OriginalDiscountValue", "DiscountValue", "TaxCodeID", "TaxPercent", "OriginalTaxValue", "TaxValue", "OriginalValue", "Value", "Notes", "LineNumber", "ContractID", "ContractInvoiceScheduleID", "ContractMarkPhaseLotID", "MarkID", "QSAnalysisCategoryID"}, StringComparer.OrdinalIgnoreCase)

	Private Shared Function IsColumnName(ByVal strName As String) As Boolean
		' Nothing counts as not a column rather than raising an error, and case may differ freely,
		' so 'unitid' is accepted.
		Return strName IsNot Nothing AndAlso m_hsColumnNames.Contains(strName)
	End Function	'IsColumnName

	''' <summary>
	''' Checks strOrderBy and either returns it unchanged or throws ApplicationException; it never
	''' rewrites the text. It accepts a comma-separated list of terms, each a column name,
	''' optionally in brackets, optionally followed by ASC or DESC in any case.
	''' </summary>
	Private Shared Function CheckedOrderBy(ByVal strOrderBy As String) As String
		' A Nothing string raises NullReferenceException here, which the callers wrap. An empty
		' string gives one empty term that fails below, and so does a trailing comma such as
		' 'ItemID,'.
		For Each strTerm As String In strOrderBy.Split(","c)
			' Splitting on spaces, tabs and line breaks with empty entries dropped lets '
			' LineNumber   DESC' pass. For '[DeliveryDate] desc', the words are '[DeliveryDate]'
			' and 'desc'.
			Dim astrWords() As String = strTerm.Split(New [Char]() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
			' A term must have one or two words, so 'LineNumber DESC extra' or any longer
			' expression is refused.
			Dim blnValid As Boolean = (astrWords.Length = 1 OrElse astrWords.Length = 2)
			If blnValid Then
				Dim strColumn As String = astrWords(0)
				' Only one pair of outer brackets is removed, and only when something lies between
				' them. '[DeliveryDate]' becomes 'DeliveryDate', while '[]' is left as it is and
				' fails the lookup.
				If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then strColumn = strColumn.Substring(1, strColumn.Length - 2)
				blnValid = IsColumnName(strColumn)
			End If
			' The optional second word must be exactly ASC or DESC, ignoring case, so 'descending'
			' fails.
			If blnValid AndAlso astrWords.Length = 2 Then blnValid = String.Equals(astrWords(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(astrWords(1), "DESC", StringComparison.OrdinalIgnoreCase)
			' The first bad term stops the check, and the message shows the whole original string.
			If Not blnValid Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
		Next strTerm
		' The string is returned as given, brackets and spacing included, because every term has
		' already been checked.
		Return strOrderBy
	End Function	'CheckedOrderBy

End Class
