' Four Update overloads overwrite one SalesInvoiceItem row, which the SalesInvoiceItemID key
' selects. Two overloads take every column as a typed argument and set all of them, sending NULL
' for any nullable or string argument that is Nothing. The other two take a ParamArray of
' SqlParameter and build the SET list from the parameter names, so only those columns change. In
' each pair, one overload opens and closes its own connection from g_strConnectionStringBrivoRix,
' and the other runs on a connection the caller supplies and keeps open. All four wrap failures
' other than ThreadAbortException in an ApplicationException that carries the original as its
' inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem
#Region "Update"

	''' <summary>
	''' Updates a record in the table "SalesInvoiceItem". Native database types are expected.
	''' </summary>
	''' <param name="intSalesInvoiceItemID">Primary key value of record to update.</param>
	Friend Shared Sub Update( _
			ByVal intSalesInvoiceItemID As Integer, _
			ByVal intSalesInvoiceID As Integer, _
			ByVal intSalesOrderItemID As Integer?, _
			ByVal intTransActionLineID As Integer?, _
			ByVal intLineTypeID As Integer, _
			ByVal strDescription As String, _
			ByVal intItemID As Integer?, _
			ByVal dblLength As Double, _
			ByVal dblWidth As Double, _
			ByVal dblWeight As Double, _
			ByVal dblArea As Double, _
			ByVal strCustomerPartNumber As String, _
			ByVal dtDeliveryDate As Date?, _
			ByVal intItemLocationID As Integer?, _
			ByVal intCostCodeID As Integer, _
			ByVal dblInvoicedQuantity As Double, _
			ByVal bytDeliveredInFull As Byte, _
			ByVal intUnitID As Integer, _
			ByVal dblOriginalUnitPrice As Double, _
			ByVal dblUnitPrice As Double, _
			ByVal dblDiscountPercent As Double?, _
			ByVal dblOriginalDiscountValue As Double, _
			ByVal dblDiscountValue As Double, _
			ByVal intTaxCodeID As Integer?, _
			ByVal dblTaxPercent As Double, _
			ByVal dblOriginalTaxValue As Double, _
			ByVal dblTaxValue As Double, _
			ByVal dblOriginalValue As Double, _
			ByVal dblValue As Double, _
			ByVal strNotes As String, _
			ByVal intLineNumber As Integer?, _
			ByVal intContractID As Integer?, _
			ByVal intContractInvoiceScheduleID As Integer?, _
			ByVal intContractMarkPhaseLotID As Integer?, _
			ByVal intMarkID As Integer?, _
			ByVal intQSAnalysisCategoryID As Integer? _
		)

		Dim strSQL As String

		Try
			' The SET list is fixed and covers every column except the key, so a caller changing
			' one field must still pass the current values of all the others. Each placeholder has
			' the same name as its column, and SqlClient binds parameters by name, so the order of
			' the Add calls below does not have to match this text.
			strSQL = _
				"UPDATE [SalesInvoiceItem] SET" & _
					" [SalesInvoiceID] = @SalesInvoiceID," & _
					" [SalesOrderItemID] = @SalesOrderItemID," & _
					" [TransActionLineID] = @TransActionLineID," & _
					" [LineTypeID] = @LineTypeID," & _
					" [Description] = @Description," & _
					" [ItemID] = @ItemID," & _
					" [Length] = @Length," & _
					" [Width] = @Width," & _
					" [Weight] = @Weight," & _
					" [Area] = @Area," & _
					" [CustomerPartNumber] = @CustomerPartNumber," & _
					" [DeliveryDate] = @DeliveryDate," & _
					" [ItemLocationID] = @ItemLocationID," & _
					" [CostCodeID] = @CostCodeID," & _
					" [InvoicedQuantity] = @InvoicedQuantity," & _
					" [DeliveredInFull] = @DeliveredInFull," & _
					" [UnitID] = @UnitID," & _
					" [OriginalUnitPrice] = @OriginalUnitPrice," & _
					" [UnitPrice] = @UnitPrice," & _
					" [DiscountPercent] = @DiscountPercent," & _
					" [OriginalDiscountValue] = @OriginalDiscountValue," & _
					" [DiscountValue] = @DiscountValue," & _
					" [TaxCodeID] = @TaxCodeID," & _
					" [TaxPercent] = @TaxPercent," & _
					" [OriginalTaxValue] = @OriginalTaxValue," & _
					" [TaxValue] = @TaxValue," & _
					" [OriginalValue] = @OriginalValue," & _
					" [Value] = @Value," & _
					" [Notes] = @Notes," & _
					" [LineNumber] = @LineNumber," & _
					" [ContractID] = @ContractID," & _
					" [ContractInvoiceScheduleID] = @ContractInvoiceScheduleID," & _
					" [ContractMarkPhaseLotID] = @ContractMarkPhaseLotID," & _
					" [MarkID] = @MarkID," & _
					" [QSAnalysisCategoryID] = @QSAnalysisCategoryID" & _
				" WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			' A fresh connection is opened for each call and disposed by End Using even when an
			' exception escapes, so nothing stays open after a failure.
			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				' Every parameter is given an explicit SqlDbType instead of relying on inference
				' from the value. NVarChar parameters have no Size, so SqlClient sizes them from
				' the string passed.
				Using scCommand As New SqlCommand(strSQL, scConnection)
					With scCommand.Parameters
						' If no row has this key, the UPDATE matches zero rows and completes
						' without error.
						.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
						.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

						' SqlClient treats a parameter whose Value is Nothing as not supplied and
						' rejects the command, so each nullable argument must be turned into
						' DBNull.Value to store SQL NULL. The same If/Else pattern repeats for
						' every nullable or reference-typed column below.
						If intSalesOrderItemID Is Nothing Then
							.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
						End If

						If intTransActionLineID Is Nothing Then
							.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
						End If

						.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID

						' Only Nothing becomes NULL; an empty string is stored as an empty string.
						If strDescription Is Nothing Then
							.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
						Else
							.Add("@Description", SqlDbType.NVarChar).Value = strDescription
						End If

						If intItemID Is Nothing Then
							.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@ItemID", SqlDbType.Int).Value = intItemID
						End If

						' These Double arguments are not nullable, so these columns are always
						' written, and 0 is stored as 0 rather than NULL.
						.Add("@Length", SqlDbType.Float).Value = dblLength
						.Add("@Width", SqlDbType.Float).Value = dblWidth
						.Add("@Weight", SqlDbType.Float).Value = dblWeight
						.Add("@Area", SqlDbType.Float).Value = dblArea

						If strCustomerPartNumber Is Nothing Then
							.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
						Else
							.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
						End If

						' SqlDbType.DateTime accepts dates only from 1753 onward, so a value such
						' as Date.MinValue fails at execution and surfaces through the wrapping
						' catch below.
						If dtDeliveryDate Is Nothing Then
							.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
						Else
							.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
						End If

						If intItemLocationID Is Nothing Then
							.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
						End If

						.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
						.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
						' A Byte maps directly onto TinyInt, so any value from 0 to 255 is stored
						' unchanged.
						.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
						.Add("@UnitID", SqlDbType.Int).Value = intUnitID
						.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
						.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice

						' DiscountPercent may be NULL, while the discount values beside it are
						' always written as numbers.
						If dblDiscountPercent Is Nothing Then
							.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
						Else
							.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
						End If

						.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
						.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue

						If intTaxCodeID Is Nothing Then
							.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
						End If

						.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
						.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
						.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
						.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
						.Add("@Value", SqlDbType.Float).Value = dblValue

						If strNotes Is Nothing Then
							.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
						Else
							.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
						End If

						If intLineNumber Is Nothing Then
							.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
						End If

						If intContractID Is Nothing Then
							.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@ContractID", SqlDbType.Int).Value = intContractID
						End If

						If intContractInvoiceScheduleID Is Nothing Then
							.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
						End If

						If intContractMarkPhaseLotID Is Nothing Then
							.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
						End If

						If intMarkID Is Nothing Then
							.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@MarkID", SqlDbType.Int).Value = intMarkID
						End If

						If intQSAnalysisCategoryID Is Nothing Then
							.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
						Else
							.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
						End If
					End With

					' The affected-row count is discarded, so callers cannot tell an updated row
					' from a key that matched nothing.
					scCommand.ExecuteNonQuery()
				End Using

				' This runs only on the success path; End Using would close the connection anyway.
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' This catch is placed before the general one so that a thread abort reaches callers
			' with its own type instead of being wrapped.
			Throw

		Catch ex As Exception
			' The method name and table are added as a message prefix, and the original exception
			' is kept as InnerException so its stack trace and SQL error details survive.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Updates a record in the table "SalesInvoiceItem". Native database types are expected.
	''' </summary>
	''' <param name="intSalesInvoiceItemID">Primary key value of record to update.</param>
	Friend Shared Sub Update(ByVal intSalesInvoiceItemID As Integer, ByVal ParamArray aspParams() As SqlParameter)
		' This list collects one "[Column] = @Column" fragment for each parameter the caller
		' passes.
		Dim asColumns As New List(Of String)
		Dim strSQL As String

		Try
			' For example, parameters named @Notes and @Value produce "[Notes] = @Notes" and
			' "[Value] = @Value", which are then joined with a comma.
			For Each sp As SqlParameter In aspParams
				' The column name is derived by stripping the leading "@", so a name without one
				' is rejected before any connection is opened. The catch below wraps this
				' ApplicationException again, so its message arrives with the method prefix in
				' front.
				If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
				' TrimStart removes every leading "@". The parameter name, minus its "@", is
				' copied into the SQL text as the column name, so it must match a real column
				' exactly.
				asColumns.Add("[" & sp.ParameterName.TrimStart("@"c) & "] = " & sp.ParameterName)
			Next sp

			' With an empty ParamArray, SET is followed directly by WHERE, and the server rejects
			' the statement; the error is wrapped like any other failure.
			strSQL = "UPDATE [SalesInvoiceItem] SET " & String.Join(", ", asColumns.ToArray) & " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					' The key parameter is added here, separately from the caller's parameters,
					' because the WHERE clause needs it whatever columns are being set.
					scCommand.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
					' The caller's SqlParameter objects become members of this command's
					' collection, and SqlClient refuses to add a parameter that another collection
					' still holds, so the same objects cannot be passed to a later call. Each
					' parameter's type and value are used exactly as the caller set them, with no
					' conversion.
					scCommand.Parameters.AddRange(aspParams)
					' Unlike the typed overloads, nothing here converts Nothing to DBNull, so a
					' caller who wants NULL must set Value to DBNull.Value.
					scCommand.ExecuteNonQuery()
				End Using

				' As in the typed overload, the explicit Close only runs on success, and End Using
				' closes the connection on every path.
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' As above, a thread abort passes through unwrapped because this catch precedes the
			' general one.
			Throw

		Catch ex As Exception
			' The message prefix is the same as in the typed overload, so the text alone does not
			' tell which overload failed; the inner exception does.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Updates a record in the table "SalesInvoiceItem". Native database types are expected.
	''' </summary>
	''' <param name="scConnection">Managed connection to use.</param>
	''' <param name="intSalesInvoiceItemID">Primary key value of record to update.</param>
	Friend Shared Sub Update( _
			ByVal scConnection As SqlConnection, _
			ByVal intSalesInvoiceItemID As Integer, _
			ByVal intSalesInvoiceID As Integer, _
			ByVal intSalesOrderItemID As Integer?, _
			ByVal intTransActionLineID As Integer?, _
			ByVal intLineTypeID As Integer, _
			ByVal strDescription As String, _
			ByVal intItemID As Integer?, _
			ByVal dblLength As Double, _
			ByVal dblWidth As Double, _
			ByVal dblWeight As Double, _
			ByVal dblArea As Double, _
			ByVal strCustomerPartNumber As String, _
			ByVal dtDeliveryDate As Date?, _
			ByVal intItemLocationID As Integer?, _
			ByVal intCostCodeID As Integer, _
			ByVal dblInvoicedQuantity As Double, _
			ByVal bytDeliveredInFull As Byte, _
			ByVal intUnitID As Integer, _
			ByVal dblOriginalUnitPrice As Double, _
			ByVal dblUnitPrice As Double, _
			ByVal dblDiscountPercent As Double?, _
			ByVal dblOriginalDiscountValue As Double, _
			ByVal dblDiscountValue As Double, _
			ByVal intTaxCodeID As Integer?, _
			ByVal dblTaxPercent As Double, _
			ByVal dblOriginalTaxValue As Double, _
			ByVal dblTaxValue As Double, _
			ByVal dblOriginalValue As Double, _
			ByVal dblValue As Double, _
			ByVal strNotes As String, _
			ByVal intLineNumber As Integer?, _
			ByVal intContractID As Integer?, _
			ByVal intContractInvoiceScheduleID As Integer?, _
			ByVal intContractMarkPhaseLotID As Integer?, _
			ByVal intMarkID As Integer?, _
			ByVal intQSAnalysisCategoryID As Integer? _
		)

		Dim strSQL As String

		' The caller owns scConnection; it must already be open, because nothing here opens it,
		' and it is neither closed nor disposed here. This lets a caller run several updates on
		' one connection.
		Try
			' The statement text is the same as in the overload that opens its own connection, so
			' a change to the column list has to be made in both places.
			strSQL = _
				"UPDATE [SalesInvoiceItem] SET" & _
					" [SalesInvoiceID] = @SalesInvoiceID," & _
					" [SalesOrderItemID] = @SalesOrderItemID," & _
					" [TransActionLineID] = @TransActionLineID," & _
					" [LineTypeID] = @LineTypeID," & _
					" [Description] = @Description," & _
					" [ItemID] = @ItemID," & _
					" [Length] = @Length," & _
					" [Width] = @Width," & _
					" [Weight] = @Weight," & _
					" [Area] = @Area," & _
					" [CustomerPartNumber] = @CustomerPartNumber," & _
					" [DeliveryDate] = @DeliveryDate," & _
					" [ItemLocationID] = @ItemLocationID," & _
					" [CostCodeID] = @CostCodeID," & _
					" [InvoicedQuantity] = @InvoicedQuantity," & _
					" [DeliveredInFull] = @DeliveredInFull," & _
					" [UnitID] = @UnitID," & _
					" [OriginalUnitPrice] = @OriginalUnitPrice," & _
					" [UnitPrice] = @UnitPrice," & _
					" [DiscountPercent] = @DiscountPercent," & _
					" [OriginalDiscountValue] = @OriginalDiscountValue," & _
					" [DiscountValue] = @DiscountValue," & _
					" [TaxCodeID] = @TaxCodeID," & _
					" [TaxPercent] = @TaxPercent," & _
					" [OriginalTaxValue] = @OriginalTaxValue," & _
					" [TaxValue] = @TaxValue," & _
					" [OriginalValue] = @OriginalValue," & _
					" [Value] = @Value," & _
					" [Notes] = @Notes," & _
					" [LineNumber] = @LineNumber," & _
					" [ContractID] = @ContractID," & _
					" [ContractInvoiceScheduleID] = @ContractInvoiceScheduleID," & _
					" [ContractMarkPhaseLotID] = @ContractMarkPhaseLotID," & _
					" [MarkID] = @MarkID," & _
					" [QSAnalysisCategoryID] = @QSAnalysisCategoryID" & _
				" WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			' Only the command is disposed at End Using; the caller's connection stays open after
			' the call.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				With scCommand.Parameters
					' The key and the all-column parameter binding below repeat the first
					' overload, including the NULL handling for nullable arguments.
					.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
					.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

					' As in the first overload, a Nothing argument becomes DBNull.Value so the
					' column is set to NULL instead of the parameter being treated as missing.
					If intSalesOrderItemID Is Nothing Then
						.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
					End If

					If intTransActionLineID Is Nothing Then
						.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
					End If

					.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID

					If strDescription Is Nothing Then
						.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Add("@Description", SqlDbType.NVarChar).Value = strDescription
					End If

					If intItemID Is Nothing Then
						.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@ItemID", SqlDbType.Int).Value = intItemID
					End If

					.Add("@Length", SqlDbType.Float).Value = dblLength
					.Add("@Width", SqlDbType.Float).Value = dblWidth
					.Add("@Weight", SqlDbType.Float).Value = dblWeight
					.Add("@Area", SqlDbType.Float).Value = dblArea

					If strCustomerPartNumber Is Nothing Then
						.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
					End If

					' The DateTime range limit applies here too, so a date before 1753 fails when
					' the command executes.
					If dtDeliveryDate Is Nothing Then
						.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
					Else
						.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
					End If

					If intItemLocationID Is Nothing Then
						.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
					End If

					.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
					.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
					.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
					.Add("@UnitID", SqlDbType.Int).Value = intUnitID
					.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
					.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice

					If dblDiscountPercent Is Nothing Then
						.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
					Else
						.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
					End If

					.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
					.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue

					If intTaxCodeID Is Nothing Then
						.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
					End If

					.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
					.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
					.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
					.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
					.Add("@Value", SqlDbType.Float).Value = dblValue

					If strNotes Is Nothing Then
						.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
					End If

					If intLineNumber Is Nothing Then
						.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
					End If

					If intContractID Is Nothing Then
						.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@ContractID", SqlDbType.Int).Value = intContractID
					End If

					If intContractInvoiceScheduleID Is Nothing Then
						.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
					End If

					If intContractMarkPhaseLotID Is Nothing Then
						.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
					End If

					If intMarkID Is Nothing Then
						.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@MarkID", SqlDbType.Int).Value = intMarkID
					End If

					If intQSAnalysisCategoryID Is Nothing Then
						.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
					Else
						.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
					End If
				End With

				' The row count is discarded here as well, so a key that matches no row goes
				' unnoticed.
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' A thread abort is rethrown unchanged; because this catch comes first, it is never
			' wrapped below.
			Throw

		Catch ex As Exception
			' A failure on the caller's connection is wrapped, but the connection itself is left
			' for the caller to deal with.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Updates a record in the table "SalesInvoiceItem". Native database types are expected.
	''' </summary>
	''' <param name="scConnection">Managed connection to use.</param>
	''' <param name="intSalesInvoiceItemID">Primary key value of record to update.</param>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceItemID As Integer, ByVal ParamArray aspParams() As SqlParameter)
		' This list is built exactly as in the self-connecting ParamArray overload, one "[Column]
		' = @Column" fragment per parameter.
		Dim asColumns As New List(Of String)
		Dim strSQL As String

		Try
			For Each sp As SqlParameter In aspParams
				' A name without a leading "@" throws before anything is sent to the caller's
				' connection.
				If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
				asColumns.Add("[" & sp.ParameterName.TrimStart("@"c) & "] = " & sp.ParameterName)
			Next sp

			' An empty ParamArray produces SET immediately followed by WHERE, and the server
			' rejects that statement.
			strSQL = "UPDATE [SalesInvoiceItem] SET " & String.Join(", ", asColumns.ToArray) & " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

			' The caller's open connection is used as it is and is not closed when the command is
			' disposed.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
				' The same ownership rule applies as in the other ParamArray overload: these
				' parameter objects stay attached to this command's collection, so they cannot be
				' reused in another call.
				scCommand.Parameters.AddRange(aspParams)
				' Parameter values are sent exactly as the caller set them, so NULL requires an
				' explicit DBNull.Value.
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' A thread abort passes through unwrapped.
			Throw

		Catch ex As Exception
			' Every other failure, including the missing-"@" check above, is wrapped with the
			' method prefix and kept as the inner exception.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & ex.Message, ex)
		End Try

	End Sub

#End Region

End Class
