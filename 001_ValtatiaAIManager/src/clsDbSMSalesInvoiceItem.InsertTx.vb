' Writes one row into the SalesInvoiceItem table on a connection and transaction the caller
' already holds, through two Insert overloads that build the same parameterized INSERT. The
' Function form leaves the key to the database, reads it back with SELECT @@Identity in a second
' command on the same connection and transaction, and returns it as an Integer. The Sub form
' writes a key the caller supplies and returns nothing. A nullable argument with no value, or a
' string that is Nothing, is sent as SQL NULL. Neither overload commits or rolls back. Any failure
' other than a thread abort is rethrown as an ApplicationException naming the method and table,
' and the caller decides what happens to the transaction.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " Insert Methods "

	''' <summary>
	''' Inserts the row and returns the key the database generated for it. scConnection must already
	''' be open. stTransaction must be the transaction pending on that connection, if there is one,
	''' because SqlClient refuses to run a command that is not enlisted in a connection's pending
	''' transaction. Nothing is retried or rolled back here.
	''' </summary>
	Friend Shared Function Insert( _
	  ByVal scConnection As SqlClient.SqlConnection, _
	  ByVal stTransaction As SqlClient.SqlTransaction, _
	  ByVal intSalesInvoiceID As Integer, _
	  ByVal intSalesOrderItemID As System.Nullable(Of Integer), _
	  ByVal intTransActionLineID As System.Nullable(Of Integer), _
	  ByVal intLineTypeID As Integer, _
	  ByVal strDescription As String, _
	  ByVal intItemID As System.Nullable(Of Integer), _
	  ByVal dblLength As Double, _
	  ByVal dblWidth As Double, _
	  ByVal dblWeight As Double, _
	  ByVal dblArea As Double, _
	  ByVal strCustomerPartNumber As String, _
	  ByVal dtDeliveryDate As System.Nullable(Of Date), _
	  ByVal intItemLocationID As System.Nullable(Of Integer), _
	  ByVal intCostCodeID As Integer, _
	  ByVal dblInvoicedQuantity As Double, _
	  ByVal bytDeliveredInFull As Byte, _
	  ByVal intUnitID As Integer, _
	  ByVal dblOriginalUnitPrice As Double, _
	  ByVal dblUnitPrice As Double, _
	  ByVal dblDiscountPercent As System.Nullable(Of Double), _
	  ByVal dblOriginalDiscountValue As Double, _
	  ByVal dblDiscountValue As Double, _
	  ByVal intTaxCodeID As System.Nullable(Of Integer), _
	  ByVal dblTaxPercent As Double, _
	  ByVal dblOriginalTaxValue As Double, _
	  ByVal dblTaxValue As Double, _
	  ByVal dblOriginalValue As Double, _
	  ByVal dblValue As Double, _
	  ByVal strNotes As String, _
	  ByVal intLineNumber As System.Nullable(Of Integer), _
	  ByVal intContractID As System.Nullable(Of Integer), _
	  ByVal intContractInvoiceScheduleID As System.Nullable(Of Integer), _
	  ByVal intContractMarkPhaseLotID As System.Nullable(Of Integer), _
	  ByVal intMarkID As System.Nullable(Of Integer), _
	  ByVal intQSAnalysisCategoryID As System.Nullable(Of Integer) _
	) As Integer

		Try

			' The column list and the VALUES list must stay in the same order, one placeholder per
			' column, because SQL Server pairs them by position. The parameters below are matched
			' to placeholders by name, so the order of the Add calls does not matter.
			' SalesInvoiceItemID is left out here and read back after the insert.
			Dim strSQL As String = _
			  "INSERT INTO [SalesInvoiceItem] " & _
			  "([SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
			  "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], " & _
			  "[DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], " & _
			  "[UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
			  "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], " & _
			  "[ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) " & _
			  "VALUES (@SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, @LineTypeID, " & _
			  "@Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, " & _
			  "@DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, " & _
			  "@UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, " & _
			  "@OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, " & _
			  "@ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID)"

			' Passing both the connection and the transaction to the command makes the insert part
			' of the caller's unit of work. Disposing the command at End Using does not close the
			' connection.
			Using cmDB As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				'Set Parameters
				cmDB.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

				' A nullable argument with no value is sent as DBNull.Value, because a parameter
				' whose Value is Nothing counts as not supplied and the command fails. When a
				' value is present, the boxed Nullable becomes its underlying Integer, so 42 is
				' stored as 42.
				If intSalesOrderItemID.HasValue = False Then
					cmDB.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
				End If
				If intTransActionLineID.HasValue = False Then
					cmDB.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
				End If
				cmDB.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
				' Only Nothing becomes NULL; an empty string is stored as an empty string. No size
				' is set on the NVarChar parameter, so SqlClient sizes it from the value.
				If strDescription Is Nothing Then
					cmDB.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If intItemID.HasValue = False Then
					cmDB.Parameters.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
				End If
				' These non-nullable doubles are always written as given, so a caller with no
				' measurement stores 0 rather than NULL.
				cmDB.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
				cmDB.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
				cmDB.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
				cmDB.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
				If strCustomerPartNumber Is Nothing Then
					cmDB.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
				End If
				' SqlDbType.DateTime accepts a narrower range than .NET Date. A value such as
				' Date.MinValue therefore fails at ExecuteNonQuery and is wrapped by the catch
				' below.
				If dtDeliveryDate.HasValue = False Then
					cmDB.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
				End If
				If intItemLocationID.HasValue = False Then
					cmDB.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
				End If
				cmDB.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
				cmDB.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
				' A Byte covers exactly the TinyInt range of 0 to 255, so this flag needs no range
				' check.
				cmDB.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
				cmDB.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
				cmDB.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
				cmDB.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
				' DiscountPercent is the only nullable Double. An absent percent is stored as
				' NULL, while the discount values next to it are always written, even when they
				' are 0.
				If dblDiscountPercent.HasValue = False Then
					cmDB.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
				End If
				cmDB.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
				cmDB.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
				If intTaxCodeID.HasValue = False Then
					cmDB.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
				End If
				' TaxCodeID above may be NULL, but TaxPercent and the tax values are not nullable.
				' A line without a tax code still stores whatever numbers the caller passes here.
				cmDB.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
				cmDB.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
				cmDB.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
				cmDB.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
				cmDB.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
				If strNotes Is Nothing Then
					cmDB.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
				End If
				If intLineNumber.HasValue = False Then
					cmDB.Parameters.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
				End If
				If intContractID.HasValue = False Then
					cmDB.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
				End If
				If intContractInvoiceScheduleID.HasValue = False Then
					cmDB.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
				End If
				If intContractMarkPhaseLotID.HasValue = False Then
					cmDB.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
				End If
				If intMarkID.HasValue = False Then
					cmDB.Parameters.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
				End If
				If intQSAnalysisCategoryID.HasValue = False Then
					cmDB.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
				End If
				' The affected-row count is discarded. If the table rejects the row, the
				' SqlException raised here is wrapped by the catch below.
				cmDB.ExecuteNonQuery()

			End Using

			' @@Identity returns the last identity value produced in this session in any scope, so
			' this must run on the same connection and transaction straight after the insert. It
			' is the new row's key only as long as no other identity insert, including one made by
			' a trigger, happens in between.
			Using cmDB As New SqlClient.SqlCommand("SELECT @@Identity", scConnection, stTransaction)

				' ExecuteScalar returns @@Identity as a Decimal, which CInt narrows to Integer. If
				' no identity was generated, the result is DBNull and CInt throws. A key above
				' Integer.MaxValue overflows. Both cases end in the ApplicationException below.
				' Returning inside Using still disposes the command before the value leaves the
				' method.
				Return CInt(cmDB.ExecuteScalar())

			End Using

		Catch ex As System.Threading.ThreadAbortException

			' A thread abort is rethrown unchanged so it is not hidden inside an
			' ApplicationException; the runtime would raise it again at the end of the catch in
			' any case.
			Throw

		Catch ex As Exception

			' Every other failure, whether from setting parameters, the insert or the identity
			' read, is wrapped with the method name, the table name and the original message. The
			' original exception is kept as InnerException. The transaction is left untouched for
			' the caller to roll back.
			Throw _
			  New System.ApplicationException("clsDbSMSalesInvoiceItem.Insert: " & _
			  "Error inserting record to table ""SalesInvoiceItem"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Inserts the row with a key the caller supplies instead of a generated one, and returns
	''' nothing. The value goes straight into SalesInvoiceItemID, so the caller chooses the key. If
	''' the table rejects that value, the failure is wrapped like any other error.
	''' </summary>
	Friend Shared Sub Insert( _
	  ByVal scConnection As SqlClient.SqlConnection, _
	  ByVal stTransaction As SqlClient.SqlTransaction, _
	  ByVal intSalesInvoiceItemID As Integer, _
	  ByVal intSalesInvoiceID As Integer, _
	  ByVal intSalesOrderItemID As System.Nullable(Of Integer), _
	  ByVal intTransActionLineID As System.Nullable(Of Integer), _
	  ByVal intLineTypeID As Integer, _
	  ByVal strDescription As String, _
	  ByVal intItemID As System.Nullable(Of Integer), _
	  ByVal dblLength As Double, _
	  ByVal dblWidth As Double, _
	  ByVal dblWeight As Double, _
	  ByVal dblArea As Double, _
	  ByVal strCustomerPartNumber As String, _
	  ByVal dtDeliveryDate As System.Nullable(Of Date), _
	  ByVal intItemLocationID As System.Nullable(Of Integer), _
	  ByVal intCostCodeID As Integer, _
	  ByVal dblInvoicedQuantity As Double, _
	  ByVal bytDeliveredInFull As Byte, _
	  ByVal intUnitID As Integer, _
	  ByVal dblOriginalUnitPrice As Double, _
	  ByVal dblUnitPrice As Double, _
	  ByVal dblDiscountPercent As System.Nullable(Of Double), _
	  ByVal dblOriginalDiscountValue As Double, _
	  ByVal dblDiscountValue As Double, _
	  ByVal intTaxCodeID As System.Nullable(Of Integer), _
	  ByVal dblTaxPercent As Double, _
	  ByVal dblOriginalTaxValue As Double, _
	  ByVal dblTaxValue As Double, _
	  ByVal dblOriginalValue As Double, _
	  ByVal dblValue As Double, _
	  ByVal strNotes As String, _
	  ByVal intLineNumber As System.Nullable(Of Integer), _
	  ByVal intContractID As System.Nullable(Of Integer), _
	  ByVal intContractInvoiceScheduleID As System.Nullable(Of Integer), _
	  ByVal intContractMarkPhaseLotID As System.Nullable(Of Integer), _
	  ByVal intMarkID As System.Nullable(Of Integer), _
	  ByVal intQSAnalysisCategoryID As System.Nullable(Of Integer) _
	)

		Try

			' Uses the same column list as the Function form, with SalesInvoiceItemID added first.
			' A schema change has to be made in both statements and both parameter blocks to keep
			' the overloads writing the same columns.
			Dim strSQL As String = _
			  "INSERT INTO [SalesInvoiceItem] " & _
			  "([SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], " & _
			  "[LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], " & _
			  "[DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], " & _
			  "[UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
			  "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], " & _
			  "[ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) " & _
			  "VALUES (@SalesInvoiceItemID, @SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, " & _
			  "@LineTypeID, @Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, " & _
			  "@DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, " & _
			  "@UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, " & _
			  "@OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, " & _
			  "@ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID)"

			Using cmDB As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				'Set Parameters
				cmDB.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
				' From here on the parameters match the Function form one for one, with the same
				' NULL rules for missing values and the same range limits on dates and bytes.
				cmDB.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
				If intSalesOrderItemID.HasValue = False Then
					cmDB.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
				End If
				If intTransActionLineID.HasValue = False Then
					cmDB.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
				End If
				cmDB.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
				If strDescription Is Nothing Then
					cmDB.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If intItemID.HasValue = False Then
					cmDB.Parameters.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
				End If
				cmDB.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
				cmDB.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
				cmDB.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
				cmDB.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
				If strCustomerPartNumber Is Nothing Then
					cmDB.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
				End If
				If dtDeliveryDate.HasValue = False Then
					cmDB.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
				End If
				If intItemLocationID.HasValue = False Then
					cmDB.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
				End If
				cmDB.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
				cmDB.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
				cmDB.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
				cmDB.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
				cmDB.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
				cmDB.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
				If dblDiscountPercent.HasValue = False Then
					cmDB.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
				End If
				cmDB.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
				cmDB.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
				If intTaxCodeID.HasValue = False Then
					cmDB.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
				End If
				cmDB.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
				cmDB.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
				cmDB.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
				cmDB.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
				cmDB.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
				If strNotes Is Nothing Then
					cmDB.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
				End If
				If intLineNumber.HasValue = False Then
					cmDB.Parameters.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
				End If
				If intContractID.HasValue = False Then
					cmDB.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
				End If
				If intContractInvoiceScheduleID.HasValue = False Then
					cmDB.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
				End If
				If intContractMarkPhaseLotID.HasValue = False Then
					cmDB.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
				End If
				If intMarkID.HasValue = False Then
					cmDB.Parameters.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
				End If
				If intQSAnalysisCategoryID.HasValue = False Then
					cmDB.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
				Else
					cmDB.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
				End If
				' No identity read follows, because the caller already knows the key. This
				' overload is finished once the row is written.
				cmDB.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException

			' Lets a thread abort pass through as itself, as in the Function form.
			Throw

		Catch ex As Exception

			' Wraps the error the same way as the Function form. The InnerException carries the
			' SqlException or other error that caused it.
			Throw _
			  New System.ApplicationException("clsDbSMSalesInvoiceItem.Insert: " & _
			  "Error inserting record to table ""SalesInvoiceItem"": " & ex.Message, ex)

		End Try

	End Sub

#End Region

End Class
