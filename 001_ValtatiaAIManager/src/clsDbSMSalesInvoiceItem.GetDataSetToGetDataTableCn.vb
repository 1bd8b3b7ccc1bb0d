' Reads rows of the SalesInvoiceItem table and returns them as a typed dataset, a typed data table
' or a single typed row, with every query selecting the same fixed column list. Methods returning
' clsDsSMSalesInvoiceItem open and close their own connection built from
' g_strConnectionStringBrivoRix, while the GetDataRow and GetDataTable methods run on a connection
' the caller passes in and leave its lifetime to the caller. Filters come either from one
' SalesInvoiceItemID or from a SqlParameter array whose names become column names in an AND-joined
' WHERE clause; the Like variants compare string values with LIKE. Caller sort text is checked by
' CheckOrderBy before it is appended. Each failure other than a thread abort is rethrown as an
' ApplicationException carrying the method name and the caught exception as inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem
	''' <summary>
	''' Builds a filtered, sorted query from any number of parameters and fills a new typed dataset
	''' on its own connection. Each parameter name, without its '@', must equal a column name,
	''' because it becomes both the column in the WHERE clause and the placeholder the value binds
	''' to. String values are matched with LIKE and all other values with =. The sort text goes
	''' through CheckOrderBy, so an invalid sort throws before the connection is opened.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			: This method fills a dataset
		' Inputs			: strOrderBy - Order by statement e.g. date desc
		'					  aspParams - array of sql parameters
		' Returns			: the dataset
		' Created			: 1.12.2005
		'**********************************************************************
		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String
		Dim aspParamList As New System.Collections.Generic.List(Of String) 'e.g. [UserName] LIKE @UserName
		Dim asParameter As SqlParameter
		Try
			' This column list appears unchanged in every query in the class, so a column added to
			' or removed from one query has to be changed in all of them to keep the result shapes
			' equal.
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"
			' An empty parameter array skips this loop entirely and leaves the list empty. The
			' check below runs before anything is sent to the server, so a bad name stops the call
			' early.
			For Each asParameter In aspParams
				' The leading '@' is required because the same name is used twice: trimmed as the
				' bracketed column name and untrimmed as the SQL placeholder. Without '@' the
				' placeholder would read as a column reference. This exception is thrown inside
				' the Try, so the caller receives it wrapped by the generic catch below.
				If Not asParameter.ParameterName.StartsWith("@") Then
					Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & asParameter.ParameterName)
				End If
				' The operator depends on the runtime type of the value. For example @Description
				' = "Steel%" gives "[Description] LIKE @Description", so % and _ act as wildcards,
				' while @SalesInvoiceID = 42 gives "[SalesInvoiceID] = @SalesInvoiceID". A DBNull
				' value is not a String and so takes the = branch.
				If TypeOf asParameter.Value Is String Then
					' Trim strips '@' from both ends of the name, so "@ItemID" yields the column
					' "[ItemID]". The column name is not checked against the table here; an
					' unknown name only fails when the server runs the query, and that error is
					' wrapped by the catch.
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] LIKE " & asParameter.ParameterName)
				Else
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] = " & asParameter.ParameterName)
				End If

			Next
			' With no parameters no WHERE clause is added, so every row of the table is returned,
			' sorted.
			If aspParamList.Count > 0 Then
				' Conditions are combined only with AND. Two parameters @SalesInvoiceID and
				' @Description give " WHERE [SalesInvoiceID] = @SalesInvoiceID AND [Description]
				' LIKE @Description".
				strSQL &= " WHERE " & String.Join(" AND ", aspParamList.ToArray())
			End If
			' ORDER BY has to follow the WHERE clause, so it is appended last. CheckOrderBy either
			' throws or returns the caller's text unchanged.
			strSQL &= " ORDER BY " & CheckOrderBy(strOrderBy)
			' The connection is opened and disposed within this call, so the caller needs no
			' connection of its own.
			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					' The caller's SqlParameter objects are attached as they are, so their names
					' must match the placeholders built above, case included in spelling.
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlDataAdapter(scCommand)
						' A new dataset is created on each call and filled into its table named
						' SalesInvoiceItem; no state is kept between calls.
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						sdaAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		' This is reached only when the Try block finished, so the dataset has always been
		' assigned here.
		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Fills a new typed dataset with the rows whose SalesInvoiceItemID equals the given value, on
	''' a connection opened for this call. If no row matches, the dataset is returned with no rows
	''' in that table rather than Nothing.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This method fills a dataset
		' Inputs			: intSalesInvoiceItemID - the record id
		' Returns			: the dataset
		' Created			: 10 July 2002
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem] " & _
				"WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"
			Using myConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				myConnection.Open()

				Using myDataCommand As New SqlCommand(strSQL, myConnection)
					' AddWithValue infers the SQL type from the Int32 argument, so the id is
					' compared as an integer.
					myDataCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
					Using myAdapter As New SqlDataAdapter(myDataCommand)
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						myAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				myConnection.Close()
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Same ID lookup as GetDataSet, with the checked sort text appended after the WHERE clause.
	''' CheckOrderBy runs while the query string is being built, before the connection opens, so an
	''' invalid sort throws without touching the database.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This method fills a dataset
		' Inputs			: strOrderBy - Order by statement e.g. date desc
		'					  intSalesInvoiceItemID - the record id
		' Returns			: the dataset
		' Created			: 10 July 2002
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem] " & _
				"WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID" & _
				" ORDER BY " & CheckOrderBy(strOrderBy)
			Using myConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				myConnection.Open()

				Using myDataCommand As New SqlCommand(strSQL, myConnection)
					myDataCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
					Using myAdapter As New SqlDataAdapter(myDataCommand)
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						myAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				myConnection.Close()
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Runs the same ID query as GetDataSet on its own connection; only the method name in the
	''' error message differs.
	''' </summary>
	Friend Shared Function GetRecord(ByVal intSalesInvoiceItemID As Int32) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This method fills a dataset
		' Inputs			: intSalesInvoiceItemID - the record id
		' Returns			: the dataset
		' Created			: 10 July 2002
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem] " & _
				"WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			Using myConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				myConnection.Open()

				Using myDataCommand As New SqlCommand(strSQL, myConnection)
					myDataCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
					Using myAdapter As New SqlDataAdapter(myDataCommand)
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						myAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				myConnection.Close()
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			: This method fills a dataset
		' Inputs			: aspParams - array of sql parameters
		' Returns			: the dataset
		' Created			: 1.12.2005
		'**********************************************************************
		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String
		Dim aspParamList As New System.Collections.Generic.List(Of String) 'e.g. [UserName] = @UserName
		Dim asParameter As SqlParameter
		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"
			For Each asParameter In aspParams
				If Not asParameter.ParameterName.StartsWith("@") Then
					Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & asParameter.ParameterName)
				End If
				' The column name comes from the parameter name with '@' trimmed from both ends,
				' so "@SalesInvoiceID" gives "[SalesInvoiceID] = @SalesInvoiceID".
				aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] = " & asParameter.ParameterName)

			Next
			' An empty parameter array leaves the query without WHERE, returning all rows.
			If aspParamList.Count > 0 Then
				strSQL &= " WHERE " & String.Join(" AND ", aspParamList.ToArray())
			End If

			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlDataAdapter(scCommand)
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						sdaAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Returns every row matching all parameters, using LIKE for string values and = for others,
	''' with no sort applied. It follows the same naming rules as GetDataSetLikeSort and opens its
	''' own connection.
	''' </summary>
	Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			: This method fills a dataset
		' Inputs			: aspParams - array of sql parameters
		' Returns			: the dataset
		' Created			: 1.12.2005
		'**********************************************************************
		Dim dsSMSalesInvoiceItem As clsDsSMSalesInvoiceItem
		Dim strSQL As String
		Dim aspParamList As New System.Collections.Generic.List(Of String) 'e.g. [UserName] LIKE @UserName
		Dim asParameter As SqlParameter
		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"
			For Each asParameter In aspParams
				If Not asParameter.ParameterName.StartsWith("@") Then
					Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & asParameter.ParameterName)
				End If
				' A string value such as "%bolt%" matches any Description containing that text,
				' while a numeric value is compared exactly.
				If TypeOf asParameter.Value Is String Then
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] LIKE " & asParameter.ParameterName)
				Else
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] = " & asParameter.ParameterName)
				End If

			Next
			If aspParamList.Count > 0 Then
				strSQL &= " WHERE " & String.Join(" AND ", aspParamList.ToArray())
			End If

			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlDataAdapter(scCommand)
						dsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
						sdaAdapter.Fill(dsSMSalesInvoiceItem, "SalesInvoiceItem")
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Reads the whole table on the caller's connection and returns its first row as a typed row,
	''' or Nothing when the table is empty. Because the query has no ORDER BY, which row comes first
	''' is not fixed by the query. SqlDataAdapter.Fill opens a closed connection and closes it
	''' again, and leaves an already open one open, so the caller may pass either.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns the first record from the table
		' Inputs			:	scConnection	- connection
		' Returns			:	dsSMSalesInvoiceItem		- the data row
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem = Nothing
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"

			' No parameters are added because this query has no placeholders.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using tabSMSalesInvoiceItem As New clsDtSMSalesInvoiceItem
						' The rows are loaded into a typed table so that the row taken from it has
						' the typed row class.
						sdaAdapter.Fill(tabSMSalesInvoiceItem)
						If tabSMSalesInvoiceItem.Rows.Count > 0 Then
							' Only the first row is kept; any further rows are discarded with the
							' table.
							dsSMSalesInvoiceItem = CType(tabSMSalesInvoiceItem.Rows(0), clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem)
						End If
					End Using
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		' Nothing is returned when no row was found, so callers must test for it before use.
		Return dsSMSalesInvoiceItem

	End Function

	''' <summary>
	''' Returns the first row matching all parameters by exact equality on the caller's connection,
	''' or Nothing if none match. Parameter names follow the same rules as the other parameter
	''' methods: a leading '@' and, after trimming, a real column name.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns a single record from the table using the specified where clause and data
		' Inputs			:	scConnection	- connection
		'						aspParams		- array of sql parameters
		' Returns			:	dsSMSalesInvoiceItem		- the data row
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem = Nothing
		Dim strSQL As String
		Dim aspParamList As New System.Collections.Generic.List(Of String) 'e.g. [UserName] = @UserName
		Dim asParameter As SqlParameter
		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"
			For Each asParameter In aspParams
				If Not asParameter.ParameterName.StartsWith("@") Then
					Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & asParameter.ParameterName)
				End If
				aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] = " & asParameter.ParameterName)

			Next
			If aspParamList.Count > 0 Then
				strSQL &= " WHERE " & String.Join(" AND ", aspParamList.ToArray())
			End If

			' The command uses the caller's connection and is not wrapped in its own Open or
			' Close, so the connection state is left to the caller and to Fill.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using tabSMSalesInvoiceItem As New clsDtSMSalesInvoiceItem
						sdaAdapter.Fill(tabSMSalesInvoiceItem)
						' When several rows match, the first one the server returns is used and
						' the rest are ignored.
						If tabSMSalesInvoiceItem.Rows.Count > 0 Then
							dsSMSalesInvoiceItem = CType(tabSMSalesInvoiceItem.Rows(0), clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem)
						End If
					End Using
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Like the parameter GetDataRow, but string values are matched with LIKE, so wildcards in a
	''' string value can match several rows, of which only the first is returned.
	''' </summary>
	Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns a single record from the table using the specified where clause and data
		' Inputs			:	scConnection	- connection
		'						aspParams		- array of sql parameters
		' Returns			:	dsSMSalesInvoiceItem		- the data row
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem = Nothing
		Dim strSQL As String
		Dim aspParamList As New System.Collections.Generic.List(Of String) 'e.g. [UserName] LIKE @UserName
		Dim asParameter As SqlParameter
		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"
			For Each asParameter In aspParams
				If Not asParameter.ParameterName.StartsWith("@") Then
					Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & asParameter.ParameterName)
				End If
				' A string value gives LIKE and any other value gives =, the same split used by
				' GetDataSetLikeSort and GetRecordLike.
				If TypeOf asParameter.Value Is String Then
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] LIKE " & asParameter.ParameterName)
				Else
					aspParamList.Add("[" & asParameter.ParameterName.Trim(CChar("@")) & "] = " & asParameter.ParameterName)
				End If

			Next
			If aspParamList.Count > 0 Then
				strSQL &= " WHERE " & String.Join(" AND ", aspParamList.ToArray())
			End If

			Using scCommand As New SqlCommand(strSQL, scConnection)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using tabSMSalesInvoiceItem As New clsDtSMSalesInvoiceItem
						sdaAdapter.Fill(tabSMSalesInvoiceItem)
						If tabSMSalesInvoiceItem.Rows.Count > 0 Then
							dsSMSalesInvoiceItem = CType(tabSMSalesInvoiceItem.Rows(0), clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem)
						End If
					End Using
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function

	''' <summary>
	''' Looks up one row by SalesInvoiceItemID on the caller's connection and returns it as a typed
	''' row, or Nothing if no row has that id.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceItemID As Int32) As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns a single record from the table by its id
		' Inputs			:	scConnection	- connection
		'						intSalesInvoiceItemID	- the record id
		' Returns			:	dsSMSalesInvoiceItem		- the data row
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem = Nothing
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem] " & _
				"WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			Using scCommand As New SqlCommand(strSQL, scConnection)
				' The id is bound as a parameter; it is not written into the SQL text.
				scCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using tabSMSalesInvoiceItem As New clsDtSMSalesInvoiceItem
						sdaAdapter.Fill(tabSMSalesInvoiceItem)
						If tabSMSalesInvoiceItem.Rows.Count > 0 Then
							dsSMSalesInvoiceItem = CType(tabSMSalesInvoiceItem.Rows(0), clsDbSMSalesInvoiceItem.clsDrSMSalesInvoiceItem)
						End If
					End Using
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Returns all rows of the table in a new typed data table on the caller's connection,
	''' unsorted. An empty table gives an empty data table, not Nothing.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns all records of the table as a data table
		' Inputs			:	scConnection	- connection
		' Returns			:	dsSMSalesInvoiceItem		- the data table
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]"

			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					dsSMSalesInvoiceItem = New clsDtSMSalesInvoiceItem
					' Fill is given the data table itself, so no dataset or table name is
					' involved.
					sdaAdapter.Fill(dsSMSalesInvoiceItem)
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function
	''' <summary>
	''' Returns all rows of the table as a typed data table on the caller's connection, ordered by
	''' the sort text after CheckOrderBy has accepted it.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		'**********************************************************************
		' Purpose			:	This function returns all records of the table as a sorted data table
		' Inputs			:	strOrderBy		- Order by statement e.g. date desc
		'						scConnection	- connection
		' Returns			:	dsSMSalesInvoiceItem		- the data table
		'**********************************************************************

		Dim dsSMSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		Dim strSQL As String

		Try
			strSQL = "SELECT " & _
					"[SalesInvoiceItemID], " & _
					"[SalesInvoiceID], " & _
					"[SalesOrderItemID], " & _
					"[TransActionLineID], " & _
					"[LineTypeID], " & _
					"[Description], " & _
					"[ItemID], " & _
					"[Length], " & _
					"[Width], " & _
					"[Weight], " & _
					"[Area], " & _
					"[CustomerPartNumber], " & _
					"[DeliveryDate], " & _
					"[ItemLocationID], " & _
					"[CostCodeID], " & _
					"[InvoicedQuantity], " & _
					"[DeliveredInFull], " & _
					"[UnitID], " & _
					"[OriginalUnitPrice], " & _
					"[UnitPrice], " & _
					"[DiscountPercent], " & _
					"[OriginalDiscountValue], " & _
					"[DiscountValue], " & _
					"[TaxCodeID], " & _
					"[TaxPercent], " & _
					"[OriginalTaxValue], " & _
					"[TaxValue], " & _
					"[OriginalValue], " & _
					"[Value], " & _
					"[Notes], " & _
					"[LineNumber], " & _
					"[ContractID], " & _
					"[ContractInvoiceScheduleID], " & _
					"[ContractMarkPhaseLotID], " & _
					"[MarkID], " & _
					"[QSAnalysisCategoryID] " & _
				"FROM [SalesInvoiceItem]" & _
				" ORDER BY " & CheckOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					dsSMSalesInvoiceItem = New clsDtSMSalesInvoiceItem
					sdaAdapter.Fill(dsSMSalesInvoiceItem)
				End Using
			End Using

		Catch odbException As System.Threading.ThreadAbortException
			Throw

		Catch odbException As Exception

			Throw (New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & odbException.Message, odbException))

		End Try

		Return dsSMSalesInvoiceItem

	End Function


	''' <summary>
	''' Accepts sort text only if every comma-separated term is a column name, bracketed or not,
	''' followed by at most ASC or DESC in any case. It returns the text unchanged and otherwise
	''' throws. For example "LineNumber desc, [DeliveryDate]" passes, while "LineNumber descending"
	''' fails because the second word is neither ASC nor DESC.
	''' </summary>
	Private Shared Function CheckOrderBy(ByVal strOrderBy As String) As String
		' Each sort term must be a column of the table, optionally bracketed, followed by an optional ASC or DESC
		Using tabColumns As New clsDtSMSalesInvoiceItem
			' A Nothing argument fails here on Split and, since callers invoke this inside their
			' Try, reaches them wrapped as an ApplicationException. An empty string or a trailing
			' comma yields an empty term, which fails below.
			For Each strTerm As String In strOrderBy.Split(","c)
				' Whitespace of any kind separates the column from its direction, and empty
				' entries are dropped, so "  Value   DESC " splits into exactly two parts.
				Dim astrParts() As String = strTerm.Trim().Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
				' Zero parts, from a blank term, or three or more parts fail here without the
				' column being checked.
				Dim blnValid As Boolean = astrParts.Length = 1 OrElse _
					(astrParts.Length = 2 AndAlso _
					 (String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse _
					  String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase)))
				If blnValid Then
					Dim strColumn As String = astrParts(0)
					' The length test keeps "[]" from being stripped to an empty name; "[Value]"
					' becomes "Value" before the lookup.
					If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
						strColumn = strColumn.Substring(1, strColumn.Length - 2)
					End If
					' The name is checked against the columns defined by the typed table, not
					' against the SELECT list.
					blnValid = tabColumns.Columns.Contains(strColumn)
				End If
				If Not blnValid Then
					' The message quotes the whole sort text, not just the failing term.
					Throw New System.ApplicationException("Invalid order by statement: " & strOrderBy)
				End If
			Next
		End Using
		' The text is returned exactly as given, brackets and spacing included, so the SQL sorts
		' just as the caller wrote it.
		Return strOrderBy
	End Function

End Class
