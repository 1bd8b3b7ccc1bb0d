Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " Data Retrieval Methods "

	''' <summary>
	''' Retrieves specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
                                        ByVal ParamArray aspParams() As SqlParameter) _
                                        As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

		' This builds an equality filter from the parameters. The separate ThreadAbortException
		' catch rethrows a thread abort unchanged, so only other errors are wrapped in an
		' ApplicationException.
		Try
			' Build the sql statement
			Dim strSQL As String
			Dim alWhereClauses As New List(Of String)()
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
			For Each spParam As SqlParameter In aspParams
				' Without the '@' the clause would read "[ItemID] = ItemID", comparing the column
				' with itself instead of the bound value. This exception is raised inside the Try,
				' so callers receive it as the InnerException of the ApplicationException thrown
				' by the catch below.
				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' The parameter name, less its '@', is used as the column name, so it must equal a
				' column of SalesInvoiceItem. Example: "@SalesInvoiceID" becomes "[SalesInvoiceID]
				' = @SalesInvoiceID". Trim removes '@' from both ends of the name.
				alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			' Clauses are joined with AND, so a row must satisfy every parameter. With no
			' parameters, no WHERE is added and every row in the table is returned.
			If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())

			' Build the sql command
			Using scCmd As New SqlCommand(strSQL, scConnection)
				' These are the same objects whose names were just turned into clauses, so each
				' placeholder in the WHERE text is bound to its value. If the array is empty,
				' nothing is bound and the statement has no placeholders.
				scCmd.Parameters.AddRange(aspParams)

				' Retrieve the data
				Using sdaAdapter As New SqlDataAdapter(scCmd)
					GetDataTable = New clsDtSMSalesInvoiceItem
					' Fill leaves the connection open or closed as it found it. An empty result
					' yields an empty table rather than Nothing. Result columns are matched to the
					' table's columns by name, so a column renamed in the SELECT list would no
					' longer fill the typed column of the old name.
					sdaAdapter.Fill(GetDataTable)
				End Using
			End Using
		Catch oTAExc As Threading.ThreadAbortException
			' Ignore
			Throw
		Catch oExc As Exception
			' The message names the table and repeats the original text. The original exception is
			' kept as InnerException, so its SQL Server error number and stack remain available to
			' callers.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
		End Try

	End Function

	''' <summary>
	''' Retrieves specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="strOrderBy">The sort order for the rows, in the form "ColumnName [DESC], ..."</param>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
											ByVal scConnection As SqlConnection, _
											ByVal ParamArray aspParams() As SqlParameter) _
											As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

        ' This works like GetDataTable with parameters, plus caller-supplied sort text appended
        ' after the filters.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())
            ' ORDER BY has to follow the WHERE clause, so it is appended only after the filters
            ' are in place. strOrderBy is inserted exactly as given; an empty value leaves a bare
            ' "ORDER BY" that SQL Server rejects, and that error arrives wrapped in the
            ' ApplicationException below.
            strSQL &= " ORDER BY " & strOrderBy

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataTableSort = New clsDtSMSalesInvoiceItem
                    sdaAdapter.Fill(GetDataTableSort)
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
    ''' </summary>
    ''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
    ''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, _
											ByVal ParamArray aspParams() As SqlParameter) _
											As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

        ' This works like GetDataTable with parameters, but String values are matched with LIKE.
        ' All clauses are still joined with AND.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                If TypeOf spParam.Value Is String Then
                    ' Only a String value switches the test to LIKE, so % and _ inside the value
                    ' act as wildcards and a value without them behaves like an exact comparison.
                    ' Numbers, dates, DBNull and a Nothing value all fall through to the equality
                    ' test below.
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    ' A DBNull value still produces "= @Name", which matches no rows under the
                    ' default ANSI_NULLS setting, so this filter form cannot select rows whose
                    ' column is NULL.
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataTableLike = New clsDtSMSalesInvoiceItem
                    sdaAdapter.Fill(GetDataTableLike)
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
    ''' </summary>
    ''' <param name="strOrderBy">The sort order for the rows, in the form "ColumnName [DESC], ..."</param>
    ''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
    ''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, _
                                        ByVal scConnection As SqlConnection, _
                                        ByVal ParamArray aspParams() As SqlParameter) _
										As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

        ' This combines the LIKE filtering of GetDataTableLike with the sort text of
        ' GetDataTableSort.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                If TypeOf spParam.Value Is String Then
                    ' As in GetDataTableLike, only String values use LIKE, so the caller supplies
                    ' any % or _ wildcards inside the value itself.
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())
            ' ORDER BY is appended after the WHERE text for the same reason as in
            ' GetDataTableSort, and strOrderBy is inserted exactly as given.
            strSQL &= " ORDER BY " & strOrderBy

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataTableLikeSort = New clsDtSMSalesInvoiceItem
                    sdaAdapter.Fill(GetDataTableLikeSort)
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

	''' <summary>
	''' Retrieves the specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <param name="intSalesInvoiceItemID">The value of the <c>[SalesInvoiceItemID]</c> column used to retrieve the requested record.</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the record.</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceItemID As Integer) As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

		' This fetches by primary lookup value only. If no row has this SalesInvoiceItemID, an
		' empty table is returned, not an error.
		Try
			' Build the sql statement
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			' Build the sql command
			Using scCmd As New SqlCommand(strSQL, scConnection)
				' AddWithValue infers SqlDbType.Int from the Integer argument, which matches the
				' placeholder named in the statement text above.
				scCmd.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

				' Retrieve the data
				Using sdaAdapter As New SqlDataAdapter(scCmd)
					GetDataTable = New clsDtSMSalesInvoiceItem
					sdaAdapter.Fill(GetDataTable)
				End Using
			End Using
		Catch oTAExc As Threading.ThreadAbortException
			' Ignore
			Throw
		Catch oExc As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
		End Try

	End Function

	''' <summary>
	''' Retrieves the specified records from the database as a strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="strOrderBy">The sort order for the rows, in the form "ColumnName [DESC], ..."</param>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <param name="intSalesInvoiceItemID">The value of the <c>[SalesInvoiceItemID]</c> column used to retrieve the requested record.</param>
	''' <returns>A strongly typed <see cref="clsDtSMSalesInvoiceItem"/> object containing the record.</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal intSalesInvoiceItemID As Integer) _
										As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem

		Try
			' Build the sql statement
			Dim strSQL As String
			' The ID filter comes first, and strOrderBy is appended after it exactly as given. An
			' empty strOrderBy produces SQL that the server rejects.
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID ORDER BY " & strOrderBy

			' Build the sql command
			Using scCmd As New SqlCommand(strSQL, scConnection)
				scCmd.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

				' Retrieve the data
				Using sdaAdapter As New SqlDataAdapter(scCmd)
					GetDataTableSort = New clsDtSMSalesInvoiceItem
					sdaAdapter.Fill(GetDataTableSort)
				End Using
			End Using
		Catch oTAExc As Threading.ThreadAbortException
			' Ignore
			Throw
		Catch oExc As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
		End Try

	End Function
#End Region

#Region " DataSet Retrieval Methods "

	''' <summary>
	''' Retrieves all records from the database as a strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <returns>A strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object containing all records.</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsSMSalesInvoiceItem

		' There is no WHERE clause here, so the whole table is read into memory in a single Fill.
		Try
			' Build the sql statement
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

			' Build the sql command
			Using scCmd As New SqlCommand(strSQL, scConnection)

				' Retrieve the data
				Using sdaAdapter As New SqlDataAdapter(scCmd)
					GetDataSet = New clsDsSMSalesInvoiceItem
					' Rows go into the data set table named "SalesInvoiceItem". The typed table
					' receives them only while it carries that exact name; otherwise Fill adds a
					' separate untyped table.
					sdaAdapter.Fill(GetDataSet, "SalesInvoiceItem")
				End Using
			End Using
		Catch oTAExc As Threading.ThreadAbortException
			' Ignore
			Throw
		Catch oExc As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
		End Try

	End Function

	''' <summary>
	''' Retrieves all records from the database as a strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object.
	''' </summary>
	''' <param name="strOrderBy">The sort order for the rows, in the form "ColumnName [DESC], ..."</param>
	''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
	''' <returns>A strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object containing all records.</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDsSMSalesInvoiceItem

		' This reads every row without a filter. strOrderBy is appended exactly as given, so it
		' must be valid ORDER BY text for the columns listed.
		Try
			' Build the sql statement
			Dim strSQL As String
			strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] ORDER BY " & strOrderBy

			' Build the sql command
			Using scCmd As New SqlCommand(strSQL, scConnection)

				' Retrieve the data
				Using sdaAdapter As New SqlDataAdapter(scCmd)
					GetDataSetSort = New clsDsSMSalesInvoiceItem
					sdaAdapter.Fill(GetDataSetSort, "SalesInvoiceItem")
				End Using
			End Using
		Catch oTAExc As Threading.ThreadAbortException
			' Ignore
			Throw
		Catch oExc As Exception
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
		End Try

	End Function

	''' <summary>
    ''' Retrieves specified records from the database as a strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object.
    ''' </summary>
    ''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
    ''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                        ByVal ParamArray aspParams() As SqlParameter) _
                                        As clsDsSMSalesInvoiceItem

        ' This uses the same equality filter as GetDataTable, but the result is a data set whose
        ' rows go into its "SalesInvoiceItem" table.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataSet = New clsDsSMSalesInvoiceItem
					' The table name passed here must match the typed table's name, as in
					' GetDataSet without parameters.
					sdaAdapter.Fill(GetDataSet, "SalesInvoiceItem")
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves specified records from the database as a strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object.
    ''' </summary>
    ''' <param name="strOrderBy">The sort order for the rows, in the form "ColumnName [DESC], ..."</param>
    ''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
    ''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
                                        ByVal scConnection As SqlConnection, _
                                        ByVal ParamArray aspParams() As SqlParameter) _
                                        As clsDsSMSalesInvoiceItem

        ' This uses the equality filter of GetDataSet, with strOrderBy appended after the WHERE
        ' text.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())
            ' ORDER BY is appended after the WHERE text for the same reason as in
            ' GetDataTableSort, and strOrderBy is inserted exactly as given.
            strSQL &= " ORDER BY " & strOrderBy

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataSetSort = New clsDsSMSalesInvoiceItem
                    sdaAdapter.Fill(GetDataSetSort, "SalesInvoiceItem")
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves specified records from the database as a strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object.
    ''' </summary>
    ''' <param name="scConnection">The connection to be used to retrieve the data. The connection must be open.</param>
    ''' <param name="aspParams">The parameters used to filter the query, in the form [System.Data.SqlClient.SqlParameter("@ParameterName", System.Data.SqlDbType.Type, Size)]</param>
	''' <returns>A strongly typed <see cref="clsDsSMSalesInvoiceItem"/> object containing the records.</returns>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
											ByVal ParamArray aspParams() As SqlParameter) _
											As clsDsSMSalesInvoiceItem

        ' This uses the LIKE filtering of GetDataTableLike, with the rows placed in the data set's
        ' "SalesInvoiceItem" table.
        Try
            ' Build the sql statement
            Dim strSQL As String
            Dim alWhereClauses As New List(Of String)()
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam As SqlParameter In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' As in GetDataTableLike, only String values use LIKE, so the caller supplies any
                ' % or _ wildcards inside the value itself.
                If TypeOf spParam.Value Is String Then
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    alWhereClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If alWhereClauses.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", alWhereClauses.ToArray())

            ' Build the sql command
            Using scCmd As New SqlCommand(strSQL, scConnection)
                scCmd.Parameters.AddRange(aspParams)

                ' Retrieve the data
                Using sdaAdapter As New SqlDataAdapter(scCmd)
                    GetDataSetLike = New clsDsSMSalesInvoiceItem
                    sdaAdapter.Fill(GetDataSetLike, "SalesInvoiceItem")
                End Using
            End Using
        Catch oTAExc As Threading.ThreadAbortException
            ' Ignore
            Throw
        Catch oExc As Exception
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & oExc.Message, oExc)
        End Try

    End Function

#End Region

End Class
