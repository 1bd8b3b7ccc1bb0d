' Writes one invoice line into the SalesInvoiceItem table through a SqlConnection that the caller
' has already opened, using one of two Insert overloads. The Function overload leaves the key
' column out of the INSERT and reads the generated key back with a second query, SELECT
' @@Identity, on the same connection. The Sub overload puts a key the caller supplies into
' SalesInvoiceItemID and returns nothing. Both bind every value as a typed parameter and turn each
' Nothing argument into a database NULL. Both wrap any failure in an ApplicationException, except
' a ThreadAbortException, which passes through unchanged. Neither overload opens, closes or
' disposes the connection, so the caller owns it.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

	'Insert record to table "SalesInvoiceItem"
	Friend Shared Function Insert( _
               scConnection As System.Data.SqlClient.SqlConnection, _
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
                   ByVal intQSAnalysisCategoryID As Integer?) As Integer

		' The result comes from two commands run one after the other on scConnection: the INSERT,
		' and then the identity query. Both must run on the same connection, because @@Identity is
		' scoped to the connection's session. The connection has to be open before the call, since
		' nothing here opens it.
		Try

               ' The column list and the VALUES list match position by position, and
               ' SalesInvoiceItemID is absent from both so the database supplies the key. Adding a
               ' column means adding it to both lists and adding a matching Parameters.Add call
               ' below. SqlClient binds parameters by name, so the order of the Add calls does not
               ' matter.
               Dim strSQL As String = "INSERT INTO [SalesInvoiceItem] ([SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) VALUES (@SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, @LineTypeID, @Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, @DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, @UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, @OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, @ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID)"

			' Using disposes only the command, not the connection, so the connection stays open
			' for the identity query that follows.
			Using cmTemp As SqlCommand = New SqlCommand(strSQL, scConnection)

                   ' Non-nullable arguments are bound directly with an explicit SqlDbType, so the
                   ' server receives an int rather than a type inferred from the boxed value.
                   cmTemp.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                   ' SqlClient treats a parameter whose Value is Nothing as not supplied and
                   ' rejects the command, so a missing value must be sent as DBNull.Value. For
                   ' example, intSalesOrderItemID = Nothing stores NULL in the column, while 42
                   ' stores 42. The same If/Else pattern repeats for every nullable argument
                   ' below.
                   If intSalesOrderItemID Is Nothing Then
                       cmTemp.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       ' An Integer? that has a value is boxed as its underlying Integer, so the
                       ' Int parameter receives a plain number.
                       cmTemp.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
                   End If
                   If intTransActionLineID Is Nothing Then
                       cmTemp.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
                   End If
                   cmTemp.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
                   ' Only Nothing becomes NULL. Any other string, including a zero-length one, is
                   ' stored exactly as given. No Size is set, so SqlClient sizes the NVarChar
                   ' parameter from the length of the value.
                   If strDescription Is Nothing Then
                       cmTemp.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                   End If
                   If intItemID Is Nothing Then
                       cmTemp.Parameters.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
                   End If
                   ' Double arguments cannot be Nothing, so they are bound without a null check,
                   ' and a value of 0 is stored as 0, never as NULL.
                   cmTemp.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
                   cmTemp.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
                   cmTemp.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
                   cmTemp.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
                   If strCustomerPartNumber Is Nothing Then
                       cmTemp.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
                   End If
                   ' SqlDbType.DateTime only accepts dates from the year 1753 onward. An earlier
                   ' value, such as Date.MinValue, makes the command throw, and that error ends up
                   ' wrapped in the ApplicationException below.
                   If dtDeliveryDate Is Nothing Then
                       cmTemp.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
                   End If
                   If intItemLocationID Is Nothing Then
                       cmTemp.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
                   End If
                   cmTemp.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
                   cmTemp.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
                   ' The Byte maps to TinyInt one-for-one, so any value from 0 to 255 is accepted
                   ' without conversion.
                   cmTemp.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
                   cmTemp.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
                   ' Original and current prices are stored side by side exactly as passed.
                   ' Nothing here derives one from the other, so the caller must supply values
                   ' that agree with each other.
                   cmTemp.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
                   cmTemp.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
                   ' DiscountPercent may be NULL, while OriginalDiscountValue and DiscountValue
                   ' are always written. Leaving the percentage out still requires discount
                   ' amounts, even if they are 0.
                   If dblDiscountPercent Is Nothing Then
                       cmTemp.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
                   End If
                   ' The discount, tax and line totals are not computed here. For example, Value
                   ' is not checked against InvoicedQuantity × UnitPrice, so any mismatch is
                   ' stored unchanged.
                   cmTemp.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
                   cmTemp.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
                   If intTaxCodeID Is Nothing Then
                       cmTemp.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                   End If
                   ' TaxPercent is non-nullable, even though TaxCodeID may be NULL, so a line with
                   ' no tax code still gets a percentage, such as 0.
                   cmTemp.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
                   cmTemp.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
                   cmTemp.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
                   cmTemp.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
                   ' Value is written to the column [Value], which is bracketed in the SQL text,
                   ' as every column is.
                   cmTemp.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
                   If strNotes Is Nothing Then
                       cmTemp.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                   End If
                   ' LineNumber is optional. When it is Nothing the column is NULL, and no number
                   ' is assigned here.
                   If intLineNumber Is Nothing Then
                       cmTemp.Parameters.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
                   End If
                   If intContractID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                   End If
                   If intContractInvoiceScheduleID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
                   End If
                   If intContractMarkPhaseLotID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
                   End If
                   If intMarkID Is Nothing Then
                       cmTemp.Parameters.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
                   End If
                   ' This is the last column in both lists, so it is the last parameter the SQL
                   ' text expects. A parameter left unbound would make the server reject the
                   ' command.
                   If intQSAnalysisCategoryID Is Nothing Then
                       cmTemp.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
                   End If
                   ' The affected-row count is discarded. A constraint or foreign-key violation
                   ' surfaces as an exception instead, and the catch below wraps it.
                   cmTemp.ExecuteNonQuery()

               End Using

               ' This runs only after the INSERT has finished, on the same connection, and returns
               ' the last identity value created in that session. If the table had no identity
               ' column, the result would be DBNull, and the CType below would fail and be
               ' wrapped.
               Using cmTemp As SqlCommand = New SqlCommand("SELECT @@Identity", scConnection)
                   ' @@Identity comes back as a Decimal. CType converts it to Integer, so a key
                   ' larger than Int32.MaxValue would throw an overflow error rather than return a
                   ' wrong number.
                   Return CType(cmTemp.ExecuteScalar(), Integer)
               End Using

           Catch ThreadEx As Threading.ThreadAbortException

               ' A ThreadAbortException is rethrown with a bare Throw, so it keeps its own type
               ' and stack trace instead of being wrapped as an ApplicationException.
               Throw

           Catch Ex As Exception

			' Every other failure is reported under one exception type whose message names the
			' method and table. The original exception is kept as InnerException, so the
			' SqlException details, such as the error number, stay available to callers.
			Throw New ApplicationException("clsDbSMSalesInvoiceItem.Insert: Error inserting record to table ""SalesInvoiceItem"": " & Ex.Message, Ex)

		End Try

	End Function

       'Insert record to table "SalesInvoiceItem"
       Friend Shared Sub Insert(
           scConnection As System.Data.SqlClient.SqlConnection,
                   ByVal intSalesInvoiceItemID As Integer,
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
                   ByVal intQSAnalysisCategoryID As Integer?)

           ' This overload skips the identity query because the caller already chose the key, so
           ' the only database round trip is the INSERT.
           Try

               ' This SQL differs from the other overload only in its leading SalesInvoiceItemID
               ' column. A key that already exists makes the server reject the row, and the
               ' wrapped exception below reports it.
               Dim strSQL As String = "INSERT INTO [SalesInvoiceItem] ([SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) VALUES (@SalesInvoiceItemID, @SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, @LineTypeID, @Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, @DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, @UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, @OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, @ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID)"

               Using cmTemp As SqlCommand = New SqlCommand(strSQL, scConnection)

                   ' The caller's key is bound as-is. No check against existing rows happens
                   ' before the INSERT, so the server alone enforces uniqueness.
                   cmTemp.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
                   cmTemp.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                   ' The null-to-DBNull mapping from here to the end of the parameter list follows
                   ' the Function overload field for field. A change to one column's handling
                   ' should be made in both overloads.
                   If intSalesOrderItemID Is Nothing Then
                       cmTemp.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
                   End If
                   If intTransActionLineID Is Nothing Then
                       cmTemp.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
                   End If
                   cmTemp.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
                   If strDescription Is Nothing Then
                       cmTemp.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                   End If
                   If intItemID Is Nothing Then
                       cmTemp.Parameters.Add("@ItemID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
                   End If
                   cmTemp.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
                   cmTemp.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
                   cmTemp.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
                   cmTemp.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
                   If strCustomerPartNumber Is Nothing Then
                       cmTemp.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
                   End If
                   ' This has the same DateTime range limit as the other overload: dates before
                   ' 1753 cause the command to fail.
                   If dtDeliveryDate Is Nothing Then
                       cmTemp.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
                   End If
                   If intItemLocationID Is Nothing Then
                       cmTemp.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
                   End If
                   cmTemp.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
                   cmTemp.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
                   ' DeliveredInFull is stored as a TinyInt taken straight from the Byte, with no
                   ' restriction to 0 or 1.
                   cmTemp.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
                   cmTemp.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
                   cmTemp.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
                   cmTemp.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
                   ' DiscountPercent is the only nullable Double. All other Double columns always
                   ' receive a number.
                   If dblDiscountPercent Is Nothing Then
                       cmTemp.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
                   End If
                   cmTemp.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
                   cmTemp.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
                   If intTaxCodeID Is Nothing Then
                       cmTemp.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                   End If
                   cmTemp.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
                   cmTemp.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
                   cmTemp.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
                   cmTemp.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
                   ' The stored totals are exactly the values passed in. No total is recomputed in
                   ' this overload either.
                   cmTemp.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
                   If strNotes Is Nothing Then
                       cmTemp.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                   End If
                   If intLineNumber Is Nothing Then
                       cmTemp.Parameters.Add("@LineNumber", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
                   End If
                   If intContractID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                   End If
                   If intContractInvoiceScheduleID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
                   End If
                   If intContractMarkPhaseLotID Is Nothing Then
                       cmTemp.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
                   End If
                   If intMarkID Is Nothing Then
                       cmTemp.Parameters.Add("@MarkID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
                   End If
                   ' This is the final binding. After it, every placeholder in the SQL text has a
                   ' matching parameter.
                   If intQSAnalysisCategoryID Is Nothing Then
                       cmTemp.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = DBNull.Value
                   Else
                       cmTemp.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
                   End If
                   ' No key is read back after the insert, since the caller already knows the
                   ' value it passed as intSalesInvoiceItemID.
                   cmTemp.ExecuteNonQuery()

               End Using

           Catch ThreadEx As Threading.ThreadAbortException

               ' A ThreadAbortException propagates unwrapped here as well, matching the Function
               ' overload.
               Throw

           Catch Ex As Exception

               ' The wrapped message is identical to the Function overload's, so callers cannot
               ' tell which overload failed from the message alone. The inner exception still
               ' carries the underlying cause.
               Throw New ApplicationException("clsDbSMSalesInvoiceItem.Insert: Error inserting record to table ""SalesInvoiceItem"": " & Ex.Message, Ex)

           End Try

       End Sub

   End Class
